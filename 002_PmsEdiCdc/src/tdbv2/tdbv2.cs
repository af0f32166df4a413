using System;
using System.Xml.Serialization;

namespace tdbv2
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordSyntheserappelanneeprecedenteComptebilan
    {
        private decimal immobilisationsField;

        private bool immobilisationsFieldSpecified;

        private decimal actifscirculantsdiverssaufisField;

        private bool actifscirculantsdiverssaufisFieldSpecified;

        private decimal acomptesisField;

        private bool acomptesisFieldSpecified;

        private decimal valeursmobplacementField;

        private bool valeursmobplacementFieldSpecified;

        private decimal totaldispoofficesField;

        private bool totaldispoofficesFieldSpecified;

        private decimal encaissereglementeeField;

        private bool encaissereglementeeFieldSpecified;

        private decimal fondsdetenusField;

        private bool fondsdetenusFieldSpecified;

        private decimal totalactifField;

        private bool totalactifFieldSpecified;

        private decimal capitauxpropresField;

        private bool capitauxpropresFieldSpecified;

        private decimal capitauxempruntesField;

        private bool capitauxempruntesFieldSpecified;

        private decimal autresressourcesField;

        private bool autresressourcesFieldSpecified;

        private decimal dettescourttermeField;

        private bool dettescourttermeFieldSpecified;

        private decimal autrespassifsField;

        private bool autrespassifsFieldSpecified;

        private decimal totalpassifField;

        private bool totalpassifFieldSpecified;

        public decimal immobilisations
        {
            get
            {
                return this.immobilisationsField;
            }
            set
            {
                this.immobilisationsField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsSpecified
        {
            get
            {
                return this.immobilisationsFieldSpecified;
            }
            set
            {
                this.immobilisationsFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("actifs-circulants-divers-sauf-is")]
        public decimal actifscirculantsdiverssaufis
        {
            get
            {
                return this.actifscirculantsdiverssaufisField;
            }
            set
            {
                this.actifscirculantsdiverssaufisField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool actifscirculantsdiverssaufisSpecified
        {
            get
            {
                return this.actifscirculantsdiverssaufisFieldSpecified;
            }
            set
            {
                this.actifscirculantsdiverssaufisFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("acomptes-is")]
        public decimal acomptesis
        {
            get
            {
                return this.acomptesisField;
            }
            set
            {
                this.acomptesisField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool acomptesisSpecified
        {
            get
            {
                return this.acomptesisFieldSpecified;
            }
            set
            {
                this.acomptesisFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("valeurs-mob-placement")]
        public decimal valeursmobplacement
        {
            get
            {
                return this.valeursmobplacementField;
            }
            set
            {
                this.valeursmobplacementField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool valeursmobplacementSpecified
        {
            get
            {
                return this.valeursmobplacementFieldSpecified;
            }
            set
            {
                this.valeursmobplacementFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-dispo-offices")]
        public decimal totaldispooffices
        {
            get
            {
                return this.totaldispoofficesField;
            }
            set
            {
                this.totaldispoofficesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaldispoofficesSpecified
        {
            get
            {
                return this.totaldispoofficesFieldSpecified;
            }
            set
            {
                this.totaldispoofficesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("encaisse-reglementee")]
        public decimal encaissereglementee
        {
            get
            {
                return this.encaissereglementeeField;
            }
            set
            {
                this.encaissereglementeeField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool encaissereglementeeSpecified
        {
            get
            {
                return this.encaissereglementeeFieldSpecified;
            }
            set
            {
                this.encaissereglementeeFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus")]
        public decimal fondsdetenus
        {
            get
            {
                return this.fondsdetenusField;
            }
            set
            {
                this.fondsdetenusField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool fondsdetenusSpecified
        {
            get
            {
                return this.fondsdetenusFieldSpecified;
            }
            set
            {
                this.fondsdetenusFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-actif")]
        public decimal totalactif
        {
            get
            {
                return this.totalactifField;
            }
            set
            {
                this.totalactifField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalactifSpecified
        {
            get
            {
                return this.totalactifFieldSpecified;
            }
            set
            {
                this.totalactifFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
        public decimal capitauxpropres
        {
            get
            {
                return this.capitauxpropresField;
            }
            set
            {
                this.capitauxpropresField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool capitauxpropresSpecified
        {
            get
            {
                return this.capitauxpropresFieldSpecified;
            }
            set
            {
                this.capitauxpropresFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("capitaux-empruntes")]
        public decimal capitauxempruntes
        {
            get
            {
                return this.capitauxempruntesField;
            }
            set
            {
                this.capitauxempruntesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool capitauxempruntesSpecified
        {
            get
            {
                return this.capitauxempruntesFieldSpecified;
            }
            set
            {
                this.capitauxempruntesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("autres-ressources")]
        public decimal autresressources
        {
            get
            {
                return this.autresressourcesField;
            }
            set
            {
                this.autresressourcesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresressourcesSpecified
        {
            get
            {
                return this.autresressourcesFieldSpecified;
            }
            set
            {
                this.autresressourcesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("dettes-court-terme")]
        public decimal dettescourtterme
        {
            get
            {
                return this.dettescourttermeField;
            }
            set
            {
                this.dettescourttermeField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettescourttermeSpecified
        {
            get
            {
                return this.dettescourttermeFieldSpecified;
            }
            set
            {
                this.dettescourttermeFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("autres-passifs")]
        public decimal autrespassifs
        {
            get
            {
                return this.autrespassifsField;
            }
            set
            {
                this.autrespassifsField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autrespassifsSpecified
        {
            get
            {
                return this.autrespassifsFieldSpecified;
            }
            set
            {
                this.autrespassifsFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-passif")]
        public decimal totalpassif
        {
            get
            {
                return this.totalpassifField;
            }
            set
            {
                this.totalpassifField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalpassifSpecified
        {
            get
            {
                return this.totalpassifFieldSpecified;
            }
            set
            {
                this.totalpassifFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementaires
    {
        private tableaudebordInformationscomplementairesActivite activiteField;

        private tableaudebordInformationscomplementairesEmolhonoraires emolhonorairesField;

        private tableaudebordInformationscomplementairesComptesclients comptesclientsField;

        public tableaudebordInformationscomplementairesActivite activite
        {
            get
            {
                return this.activiteField;
            }
            set
            {
                this.activiteField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("emol-honoraires")]
        public tableaudebordInformationscomplementairesEmolhonoraires emolhonoraires
        {
            get
            {
                return this.emolhonorairesField;
            }
            set
            {
                this.emolhonorairesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("comptes-clients")]
        public tableaudebordInformationscomplementairesComptesclients comptesclients
        {
            get
            {
                return this.comptesclientsField;
            }
            set
            {
                this.comptesclientsField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesActivite
    {
        private int nombreactesField;

        private bool nombreactesFieldSpecified;

        private int nombreactesannee1Field;

        private bool nombreactesannee1FieldSpecified;

        private int declarationsuccessionField;

        private bool declarationsuccessionFieldSpecified;

        private int declarationsuccessionannee1Field;

        private bool declarationsuccessionannee1FieldSpecified;

        private int nombresalariesField;

        private bool nombresalariesFieldSpecified;

        private int nombresalariesannee1Field;

        private bool nombresalariesannee1FieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-actes")]
        public int nombreactes
        {
            get
            {
                return this.nombreactesField;
            }
            set
            {
                this.nombreactesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombreactesSpecified
        {
            get
            {
                return this.nombreactesFieldSpecified;
            }
            set
            {
                this.nombreactesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("nombre-actes-annee-1")]
        public int nombreactesannee1
        {
            get
            {
                return this.nombreactesannee1Field;
            }
            set
            {
                this.nombreactesannee1Field = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombreactesannee1Specified
        {
            get
            {
                return this.nombreactesannee1FieldSpecified;
            }
            set
            {
                this.nombreactesannee1FieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("declaration-succession")]
        public int declarationsuccession
        {
            get
            {
                return this.declarationsuccessionField;
            }
            set
            {
                this.declarationsuccessionField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool declarationsuccessionSpecified
        {
            get
            {
                return this.declarationsuccessionFieldSpecified;
            }
            set
            {
                this.declarationsuccessionFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("declaration-succession-annee-1")]
        public int declarationsuccessionannee1
        {
            get
            {
                return this.declarationsuccessionannee1Field;
            }
            set
            {
                this.declarationsuccessionannee1Field = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool declarationsuccessionannee1Specified
        {
            get
            {
                return this.declarationsuccessionannee1FieldSpecified;
            }
            set
            {
                this.declarationsuccessionannee1FieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("nombre-salaries")]
        public int nombresalaries
        {
            get
            {
                return this.nombresalariesField;
            }
            set
            {
                this.nombresalariesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombresalariesSpecified
        {
            get
            {
                return this.nombresalariesFieldSpecified;
            }
            set
            {
                this.nombresalariesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("nombre-salaries-annee-1")]
        public int nombresalariesannee1
        {
            get
            {
                return this.nombresalariesannee1Field;
            }
            set
            {
                this.nombresalariesannee1Field = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombresalariesannee1Specified
        {
            get
            {
                return this.nombresalariesannee1FieldSpecified;
            }
            set
            {
                this.nombresalariesannee1FieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesEmolhonoraires
    {
        private decimal emolumentsfixesField;

        private bool emolumentsfixesFieldSpecified;

        private decimal emolumentsproportionnelsField;

        private bool emolumentsproportionnelsFieldSpecified;

        private decimal honorairesField;

        private bool honorairesFieldSpecified;

        private decimal emolumentsacquisField;

        private bool emolumentsacquisFieldSpecified;

        private decimal emolumentsdusField;

        private bool emolumentsdusFieldSpecified;

        private decimal remisesemolhonorairesprochesField;

        private bool remisesemolhonorairesprochesFieldSpecified;

        private decimal autresremisesemolhonorairesField;

        private bool autresremisesemolhonorairesFieldSpecified;

        private decimal totalemolhonorairesField;

        private bool totalemolhonorairesFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes")]
        public decimal emolumentsfixes
        {
            get
            {
                return this.emolumentsfixesField;
            }
            set
            {
                this.emolumentsfixesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsfixesSpecified
        {
            get
            {
                return this.emolumentsfixesFieldSpecified;
            }
            set
            {
                this.emolumentsfixesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels")]
        public decimal emolumentsproportionnels
        {
            get
            {
                return this.emolumentsproportionnelsField;
            }
            set
            {
                this.emolumentsproportionnelsField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsproportionnelsSpecified
        {
            get
            {
                return this.emolumentsproportionnelsFieldSpecified;
            }
            set
            {
                this.emolumentsproportionnelsFieldSpecified = value;
            }
        }

        public decimal honoraires
        {
            get
            {
                return this.honorairesField;
            }
            set
            {
                this.honorairesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool honorairesSpecified
        {
            get
            {
                return this.honorairesFieldSpecified;
            }
            set
            {
                this.honorairesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("emoluments-acquis")]
        public decimal emolumentsacquis
        {
            get
            {
                return this.emolumentsacquisField;
            }
            set
            {
                this.emolumentsacquisField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsacquisSpecified
        {
            get
            {
                return this.emolumentsacquisFieldSpecified;
            }
            set
            {
                this.emolumentsacquisFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("emoluments-dus")]
        public decimal emolumentsdus
        {
            get
            {
                return this.emolumentsdusField;
            }
            set
            {
                this.emolumentsdusField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsdusSpecified
        {
            get
            {
                return this.emolumentsdusFieldSpecified;
            }
            set
            {
                this.emolumentsdusFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("remises-emol-honoraires-proches")]
        public decimal remisesemolhonorairesproches
        {
            get
            {
                return this.remisesemolhonorairesprochesField;
            }
            set
            {
                this.remisesemolhonorairesprochesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool remisesemolhonorairesprochesSpecified
        {
            get
            {
                return this.remisesemolhonorairesprochesFieldSpecified;
            }
            set
            {
                this.remisesemolhonorairesprochesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("autres-remises-emol-honoraires")]
        public decimal autresremisesemolhonoraires
        {
            get
            {
                return this.autresremisesemolhonorairesField;
            }
            set
            {
                this.autresremisesemolhonorairesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresremisesemolhonorairesSpecified
        {
            get
            {
                return this.autresremisesemolhonorairesFieldSpecified;
            }
            set
            {
                this.autresremisesemolhonorairesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-emol-honoraires")]
        public decimal totalemolhonoraires
        {
            get
            {
                return this.totalemolhonorairesField;
            }
            set
            {
                this.totalemolhonorairesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalemolhonorairesSpecified
        {
            get
            {
                return this.totalemolhonorairesFieldSpecified;
            }
            set
            {
                this.totalemolhonorairesFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclients
    {
        private tableaudebordInformationscomplementairesComptesclientsDebcollectivitelocale debcollectivitelocaleField;

        private tableaudebordInformationscomplementairesComptesclientsAutresclientsdeb autresclientsdebField;

        private tableaudebordInformationscomplementairesComptesclientsTotalclientsdeb totalclientsdebField;

        private tableaudebordInformationscomplementairesComptesclientsCredmoinstroismois credmoinstroismoisField;

        private tableaudebordInformationscomplementairesComptesclientsCrednonmouvmoinsan crednonmouvmoinsanField;

        private tableaudebordInformationscomplementairesComptesclientsCrednonmouvplusan crednonmouvplusanField;

        private tableaudebordInformationscomplementairesComptesclientsCredconsignes credconsignesField;

        private tableaudebordInformationscomplementairesComptesclientsTotalclientscred totalclientscredField;

        private tableaudebordInformationscomplementairesComptesclientsSoldesdepuisdebexercice soldesdepuisdebexerciceField;

        private tableaudebordInformationscomplementairesComptesclientsChargesabonnees chargesabonneesField;

        private tableaudebordInformationscomplementairesComptesclientsNbmvtcompte475 nbmvtcompte475Field;

        [System.Xml.Serialization.XmlElementAttribute("deb-collectivite-locale")]
        public tableaudebordInformationscomplementairesComptesclientsDebcollectivitelocale debcollectivitelocale
        {
            get
            {
                return this.debcollectivitelocaleField;
            }
            set
            {
                this.debcollectivitelocaleField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("autres-clients-deb")]
        public tableaudebordInformationscomplementairesComptesclientsAutresclientsdeb autresclientsdeb
        {
            get
            {
                return this.autresclientsdebField;
            }
            set
            {
                this.autresclientsdebField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-clients-deb")]
        public tableaudebordInformationscomplementairesComptesclientsTotalclientsdeb totalclientsdeb
        {
            get
            {
                return this.totalclientsdebField;
            }
            set
            {
                this.totalclientsdebField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("cred-moins-trois-mois")]
        public tableaudebordInformationscomplementairesComptesclientsCredmoinstroismois credmoinstroismois
        {
            get
            {
                return this.credmoinstroismoisField;
            }
            set
            {
                this.credmoinstroismoisField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("cred-non-mouv-moins-an")]
        public tableaudebordInformationscomplementairesComptesclientsCrednonmouvmoinsan crednonmouvmoinsan
        {
            get
            {
                return this.crednonmouvmoinsanField;
            }
            set
            {
                this.crednonmouvmoinsanField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("cred-non-mouv-plus-an")]
        public tableaudebordInformationscomplementairesComptesclientsCrednonmouvplusan crednonmouvplusan
        {
            get
            {
                return this.crednonmouvplusanField;
            }
            set
            {
                this.crednonmouvplusanField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("cred-consignes")]
        public tableaudebordInformationscomplementairesComptesclientsCredconsignes credconsignes
        {
            get
            {
                return this.credconsignesField;
            }
            set
            {
                this.credconsignesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("total-clients-cred")]
        public tableaudebordInformationscomplementairesComptesclientsTotalclientscred totalclientscred
        {
            get
            {
                return this.totalclientscredField;
            }
            set
            {
                this.totalclientscredField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("soldes-depuis-deb-exercice")]
        public tableaudebordInformationscomplementairesComptesclientsSoldesdepuisdebexercice soldesdepuisdebexercice
        {
            get
            {
                return this.soldesdepuisdebexerciceField;
            }
            set
            {
                this.soldesdepuisdebexerciceField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("charges-abonnees")]
        public tableaudebordInformationscomplementairesComptesclientsChargesabonnees chargesabonnees
        {
            get
            {
                return this.chargesabonneesField;
            }
            set
            {
                this.chargesabonneesField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("nb-mvt-compte-475")]
        public tableaudebordInformationscomplementairesComptesclientsNbmvtcompte475 nbmvtcompte475
        {
            get
            {
                return this.nbmvtcompte475Field;
            }
            set
            {
                this.nbmvtcompte475Field = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsDebcollectivitelocale
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsAutresclientsdeb
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsTotalclientsdeb
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsCredmoinstroismois
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsCrednonmouvmoinsan
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordInformationscomplementairesComptesclientsCrednonmouvplusan
    {
        private int nombrecomptesField;

        private bool nombrecomptesFieldSpecified;

        private decimal soldecomptableField;

        private bool soldecomptableFieldSpecified;

        [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
        public int nombrecomptes
        {
            get
            {
                return this.nombrecomptesField;
            }
            set
            {
                this.nombrecomptesField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombrecomptesSpecified
        {
            get
            {
                return this.nombrecomptesFieldSpecified;
            }
            set
            {
                this.nombrecomptesFieldSpecified = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("solde-comptable")]
        public decimal soldecomptable
        {
            get
            {
                return this.soldecomptableField;
            }
            set
            {
                this.soldecomptableField = value;
            }
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool soldecomptableSpecified
        {
            get
            {
                return this.soldecomptableFieldSpecified;
            }
            set
            {
                this.soldecomptableFieldSpecified = value;
            }
        }
    }
}
