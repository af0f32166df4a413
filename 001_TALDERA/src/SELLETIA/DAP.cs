namespace SELLETIA {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("total-pour-toutes-les-references-des-cadres-d1-et-d2", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class totalpourtouteslesreferencesdescadresd1etd2 {
        
        private string totalnombrepartsoudactionsclotureexerciceField;
        
        private decimal totaldescotisationssocialesdesnotairesField;
        
        private decimal totalcapitalremboursedanslanneeField;
        
        private decimal totalbeneficedistribuableouperteField;
        
        private decimal totaldesinteretsdesempruntsprofessionnelsdesassociesField;
        
        private decimal totalbeneficedistribuableauxassociesField;
        
        private decimal totaldesremunerationsdesnotairesassociesenselField;
        
        private decimal totaldesremunerationsdesnotairessalariesField;
        
        [System.Xml.Serialization.XmlElementAttribute("total-nombre-parts-ou-d-actions-cloture-exercice", DataType="integer")]
        public string totalnombrepartsoudactionsclotureexercice {
            get {
                return this.totalnombrepartsoudactionsclotureexerciceField;
            }
            set {
                this.totalnombrepartsoudactionsclotureexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-des-cotisations-sociales-des-notaires")]
        public decimal totaldescotisationssocialesdesnotaires {
            get {
                return this.totaldescotisationssocialesdesnotairesField;
            }
            set {
                this.totaldescotisationssocialesdesnotairesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-capital-rembourse-dans-l-annee")]
        public decimal totalcapitalremboursedanslannee {
            get {
                return this.totalcapitalremboursedanslanneeField;
            }
            set {
                this.totalcapitalremboursedanslanneeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-ou-perte")]
        public decimal totalbeneficedistribuableouperte {
            get {
                return this.totalbeneficedistribuableouperteField;
            }
            set {
                this.totalbeneficedistribuableouperteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-des-interets-des-emprunts-professionnels-des-associes")]
        public decimal totaldesinteretsdesempruntsprofessionnelsdesassocies {
            get {
                return this.totaldesinteretsdesempruntsprofessionnelsdesassociesField;
            }
            set {
                this.totaldesinteretsdesempruntsprofessionnelsdesassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-aux-associes")]
        public decimal totalbeneficedistribuableauxassocies {
            get {
                return this.totalbeneficedistribuableauxassociesField;
            }
            set {
                this.totalbeneficedistribuableauxassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-associes-en-sel")]
        public decimal totaldesremunerationsdesnotairesassociesensel {
            get {
                return this.totaldesremunerationsdesnotairesassociesenselField;
            }
            set {
                this.totaldesremunerationsdesnotairesassociesenselField = value;
            }
        }
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-3", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class volet3 {
        
        private cadree cadreeField;
        
        private cadref cadrefField;
        
        private cadreg cadregField;
        
        private cadreh cadrehField;
        
        private cadrei cadreiField;
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-e")]
        public cadree cadree {
            get {
                return this.cadreeField;
            }
            set {
                this.cadreeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-f")]
        public cadref cadref {
            get {
                return this.cadrefField;
            }
            set {
                this.cadrefField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-g")]
        public cadreg cadreg {
            get {
                return this.cadregField;
            }
            set {
                this.cadregField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-h")]
        public cadreh cadreh {
            get {
                return this.cadrehField;
            }
            set {
                this.cadrehField = value;
            }
        }
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-e", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class cadree {
        
        private decimal locauxinstallationsetagencementsField;
        
        private decimal mobiliermaterieletmaterielroulantField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("locaux-installations-et-agencements")]
        public decimal locauxinstallationsetagencements {
            get {
                return this.locauxinstallationsetagencementsField;
            }
            set {
                this.locauxinstallationsetagencementsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("mobilier-materiel-et-materiel-roulant")]
        public decimal mobiliermaterieletmaterielroulant {
            get {
                return this.mobiliermaterieletmaterielroulantField;
            }
            set {
                this.mobiliermaterieletmaterielroulantField = value;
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
    [System.Xml.Serialization.XmlRootAttribute("cadre-f", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class cadref {
        
        private decimal emolumentsventeField;
        
        private decimal emolumentscreditField;
        
        private decimal emolumentssocietessoumisesapublicitefonciereField;
        
        private decimal emolumentsdactesfamiliauxetsuccessionField;
        
        private decimal emolumentsproportionnelsdiversField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-vente")]
        public decimal emolumentsvente {
            get {
                return this.emolumentsventeField;
            }
            set {
                this.emolumentsventeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-credit")]
        public decimal emolumentscredit {
            get {
                return this.emolumentscreditField;
            }
            set {
                this.emolumentscreditField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-societes-soumises-a-publicite-fonciere")]
        public decimal emolumentssocietessoumisesapublicitefonciere {
            get {
                return this.emolumentssocietessoumisesapublicitefonciereField;
            }
            set {
                this.emolumentssocietessoumisesapublicitefonciereField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-d-actes-familiaux-et-succession")]
        public decimal emolumentsdactesfamiliauxetsuccession {
            get {
                return this.emolumentsdactesfamiliauxetsuccessionField;
            }
            set {
                this.emolumentsdactesfamiliauxetsuccessionField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels-divers")]
        public decimal emolumentsproportionnelsdivers {
            get {
                return this.emolumentsproportionnelsdiversField;
            }
            set {
                this.emolumentsproportionnelsdiversField = value;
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
    [System.Xml.Serialization.XmlRootAttribute("cadre-g", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class cadreg {
        
        private decimal emolumentsnegociationdimmeublesField;
        
        private bool emolumentsnegociationdimmeublesFieldSpecified;
        
        private decimal emolumentsnegociationbauxField;
        
        private bool emolumentsnegociationbauxFieldSpecified;
        
        private decimal autresémolumentsnégociationField;
        
        private bool autresémolumentsnégociationFieldSpecified;
        
        private decimal totalemolumentsnegociationField;
        
        private decimal emolumentstransactionField;
        
        private bool emolumentstransactionFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-d-immeubles")]
        public decimal emolumentsnegociationdimmeubles {
            get {
                return this.emolumentsnegociationdimmeublesField;
            }
            set {
                this.emolumentsnegociationdimmeublesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsnegociationdimmeublesSpecified {
            get {
                return this.emolumentsnegociationdimmeublesFieldSpecified;
            }
            set {
                this.emolumentsnegociationdimmeublesFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-baux")]
        public decimal emolumentsnegociationbaux {
            get {
                return this.emolumentsnegociationbauxField;
            }
            set {
                this.emolumentsnegociationbauxField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsnegociationbauxSpecified {
            get {
                return this.emolumentsnegociationbauxFieldSpecified;
            }
            set {
                this.emolumentsnegociationbauxFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-émoluments-négociation")]
        public decimal autresémolumentsnégociation {
            get {
                return this.autresémolumentsnégociationField;
            }
            set {
                this.autresémolumentsnégociationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresémolumentsnégociationSpecified {
            get {
                return this.autresémolumentsnégociationFieldSpecified;
            }
            set {
                this.autresémolumentsnégociationFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-emoluments-negociation")]
        public decimal totalemolumentsnegociation {
            get {
                return this.totalemolumentsnegociationField;
            }
            set {
                this.totalemolumentsnegociationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-transaction")]
        public decimal emolumentstransaction {
            get {
                return this.emolumentstransactionField;
            }
            set {
                this.emolumentstransactionField = value;
            }
        }
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-h", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class cadreh {
        
        private article13 article13Field;
        
        private article4 article4Field;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("article-13")]
        public article13 article13 {
            get {
                return this.article13Field;
            }
            set {
                this.article13Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("article-4")]
        public article4 article4 {
            get {
                return this.article4Field;
            }
            set {
                this.article4Field = value;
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
