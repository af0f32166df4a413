/*
 * ZENBEVIO: generated classes of the declaration that this year's files lacked, copied from the
 * fullest copy in another year's namespace, with this year's XML namespace.
 */
namespace TALDERA.ZENBEVIO {
    using System.Xml.Serialization;
    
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("notaires-pas-en-exercice-au-cours-l-annee", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable = false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    public partial class notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges
    {

        private decimal cotisationssocialesnotaireField;

        private decimal capitalremboursedanslanneeField;

        private decimal quotepartbeneficeouperteField;

        private decimal interetsdesempruntsprofessionnelsassocieField;

        private decimal beneficedistribuablealassocieField;

        private decimal remunerationnotaireassocieenselField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-notaire")]
        public decimal cotisationssocialesnotaire
        {
            get
            {
                return this.cotisationssocialesnotaireField;
            }
            set
            {
                this.cotisationssocialesnotaireField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("capital-rembourse-dans-l-annee")]
        public decimal capitalremboursedanslannee
        {
            get
            {
                return this.capitalremboursedanslanneeField;
            }
            set
            {
                this.capitalremboursedanslanneeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("quote-part-benefice-ou-perte")]
        public decimal quotepartbeneficeouperte
        {
            get
            {
                return this.quotepartbeneficeouperteField;
            }
            set
            {
                this.quotepartbeneficeouperteField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("interets-des-emprunts-professionnels-associe")]
        public decimal interetsdesempruntsprofessionnelsassocie
        {
            get
            {
                return this.interetsdesempruntsprofessionnelsassocieField;
            }
            set
            {
                this.interetsdesempruntsprofessionnelsassocieField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("benefice-distribuable-a-l-associe")]
        public decimal beneficedistribuablealassocie
        {
            get
            {
                return this.beneficedistribuablealassocieField;
            }
            set
            {
                this.beneficedistribuablealassocieField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("remuneration-notaire-associe-en-sel")]
        public decimal remunerationnotaireassocieensel
        {
            get
            {
                return this.remunerationnotaireassocieenselField;
            }
            set
            {
                this.remunerationnotaireassocieenselField = value;
            }
        }
    }
}
