namespace TALDERA.ZENBEVIO{
    using System.Xml.Serialization;
    
    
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
}
