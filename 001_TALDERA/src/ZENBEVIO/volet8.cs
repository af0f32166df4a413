namespace TALDERA.ZENBEVIO{
    using System.Xml.Serialization;
    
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
}
