namespace PELRAZO2017 {
    using System.Diagnostics;
    using System.Xml.Serialization;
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
        
        private decimal honorairesnegociationdimmeublesField;
        
        private bool honorairesnegociationdimmeublesFieldSpecified;
        
        private decimal honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceField;
        
        private bool honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceFieldSpecified;
        
        private decimal honorairesnegociationbauxdhabitationField;
        
        private bool honorairesnegociationbauxdhabitationFieldSpecified;
        
        private decimal autreshonorairesnégociationField;
        
        private bool autreshonorairesnégociationFieldSpecified;
        
        private decimal totalhonorairesdenegociationField;
        
        private bool totalhonorairesdenegociationFieldSpecified;
        
        private decimal honorairesdetransactionField;
        
        private bool honorairesdetransactionFieldSpecified;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-negociation-d-immeubles")]
        public decimal honorairesnegociationdimmeubles {
            get {
                return this.honorairesnegociationdimmeublesField;
            }
            set {
                this.honorairesnegociationdimmeublesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool honorairesnegociationdimmeublesSpecified {
            get {
                return this.honorairesnegociationdimmeublesFieldSpecified;
            }
            set {
                this.honorairesnegociationdimmeublesFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-negociation-de-baux-commerciaux-et-de-vente-de-fonds-de-commerce")]
        public decimal honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerce {
            get {
                return this.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceField;
            }
            set {
                this.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceSpecified {
            get {
                return this.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceFieldSpecified;
            }
            set {
                this.honorairesnegociationdebauxcommerciauxetdeventedefondsdecommerceFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-negociation-baux-d-habitation")]
        public decimal honorairesnegociationbauxdhabitation {
            get {
                return this.honorairesnegociationbauxdhabitationField;
            }
            set {
                this.honorairesnegociationbauxdhabitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool honorairesnegociationbauxdhabitationSpecified {
            get {
                return this.honorairesnegociationbauxdhabitationFieldSpecified;
            }
            set {
                this.honorairesnegociationbauxdhabitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-honoraires-négociation")]
        public decimal autreshonorairesnégociation {
            get {
                return this.autreshonorairesnégociationField;
            }
            set {
                this.autreshonorairesnégociationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autreshonorairesnégociationSpecified {
            get {
                return this.autreshonorairesnégociationFieldSpecified;
            }
            set {
                this.autreshonorairesnégociationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-honoraires-de-negociation")]
        public decimal totalhonorairesdenegociation {
            get {
                return this.totalhonorairesdenegociationField;
            }
            set {
                this.totalhonorairesdenegociationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalhonorairesdenegociationSpecified {
            get {
                return this.totalhonorairesdenegociationFieldSpecified;
            }
            set {
                this.totalhonorairesdenegociationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-de-transaction")]
        public decimal honorairesdetransaction {
            get {
                return this.honorairesdetransactionField;
            }
            set {
                this.honorairesdetransactionField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool honorairesdetransactionSpecified {
            get {
                return this.honorairesdetransactionFieldSpecified;
            }
            set {
                this.honorairesdetransactionFieldSpecified = value;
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
        
        private decimal contratsdelouageField;
        
        private decimal ventesparadjudicationvolontairedemeublesField;
        
        private decimal ventefondcommerceField;
        
        private decimal bauxcommerciauxField;
        
        private decimal droitsspecifiquesdessocietesField;
        
        private decimal soustotalh1Field;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("contrats-de-louage")]
        public decimal contratsdelouage {
            get {
                return this.contratsdelouageField;
            }
            set {
                this.contratsdelouageField = value;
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
        
        private decimal droitsrecettesgeranceField;
        
        private decimal expertisesField;
        
        private decimal consultationsanalysespatrimonialesField;
        
        private decimal consultationsauxassociationsetcollectivitescontratsassociationField;
        
        private decimal autresconsultationsjuridiquesetfiscalesField;
        
        private decimal soustotalh2Field;
        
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
        [System.Xml.Serialization.XmlElementAttribute("consultations-aux-associations-et-collectivites-contrats-association")]
        public decimal consultationsauxassociationsetcollectivitescontratsassociation {
            get {
                return this.consultationsauxassociationsetcollectivitescontratsassociationField;
            }
            set {
                this.consultationsauxassociationsetcollectivitescontratsassociationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-consultations-juridiques-et-fiscales")]
        public decimal autresconsultationsjuridiquesetfiscales {
            get {
                return this.autresconsultationsjuridiquesetfiscalesField;
            }
            set {
                this.autresconsultationsjuridiquesetfiscalesField = value;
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
}
