using System.Xml.Serialization;

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/ESTA")]
    [System.Xml.Serialization.XmlRootAttribute("etat-statistique", Namespace="http://xmlschema.ok-demat.com/ESTA", IsNullable=false)]
    public partial class etatstatistique {
        
        private Entete_Type enteteField;
        
        private Tableau_D_Type tableaudField;
        
        private Tableau_C_Type tableaucField;
        
        private Tableau_Ventes_Immob_Type tableaue1ancienField;
        
        private Tableau_Ventes_Immob_Type tableaue2neufField;
        
        private Tableau_Ventes_Immob_Type tableaue3cumuleField;
        
        private string codecsnField;
        
        private System.DateTime debutperiodeField;
        
        private System.DateTime finperiodeField;
        
        /// <remarks/>
        public Entete_Type entete {
            get {
                return this.enteteField;
            }
            set {
                this.enteteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tableau-d")]
        public Tableau_D_Type tableaud {
            get {
                return this.tableaudField;
            }
            set {
                this.tableaudField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tableau-c")]
        public Tableau_C_Type tableauc {
            get {
                return this.tableaucField;
            }
            set {
                this.tableaucField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tableau-e1-ancien")]
        public Tableau_Ventes_Immob_Type tableaue1ancien {
            get {
                return this.tableaue1ancienField;
            }
            set {
                this.tableaue1ancienField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tableau-e2-neuf")]
        public Tableau_Ventes_Immob_Type tableaue2neuf {
            get {
                return this.tableaue2neufField;
            }
            set {
                this.tableaue2neufField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tableau-e3-cumule")]
        public Tableau_Ventes_Immob_Type tableaue3cumule {
            get {
                return this.tableaue3cumuleField;
            }
            set {
                this.tableaue3cumuleField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute("code-lorroza", DataType="token")]
        public string codecsn {
            get {
                return this.codecsnField;
            }
            set {
                this.codecsnField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute("debut-periode", DataType="date")]
        public System.DateTime debutperiode {
            get {
                return this.debutperiodeField;
            }
            set {
                this.debutperiodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute("fin-periode", DataType="date")]
        public System.DateTime finperiode {
            get {
                return this.finperiodeField;
            }
            set {
                this.finperiodeField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Entete_Type {
        
        private System.DateTime dategenerationField;
        
        private string codecrpcenField;
        
        private string numerosirenField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("date-generation")]
        public System.DateTime dategeneration {
            get {
                return this.dategenerationField;
            }
            set {
                this.dategenerationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("code-crpcen", DataType="token")]
        public string codecrpcen {
            get {
                return this.codecrpcenField;
            }
            set {
                this.codecrpcenField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("numero-siren", DataType="token")]
        public string numerosiren {
            get {
                return this.numerosirenField;
            }
            set {
                this.numerosirenField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Tableau_Vte_Grp_Type {
        
        private Tableau_Detail_Type negocienotariatField;
        
        private Tableau_Detail_Type negoceprofautresnotariatField;
        
        private Tableau_Detail_Type sansintermediaireField;
        
        private Tableau_Detail_Type totalligneField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("negocie-notariat")]
        public Tableau_Detail_Type negocienotariat {
            get {
                return this.negocienotariatField;
            }
            set {
                this.negocienotariatField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("negoce-prof-autres-notariat")]
        public Tableau_Detail_Type negoceprofautresnotariat {
            get {
                return this.negoceprofautresnotariatField;
            }
            set {
                this.negoceprofautresnotariatField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("sans-intermediaire")]
        public Tableau_Detail_Type sansintermediaire {
            get {
                return this.sansintermediaireField;
            }
            set {
                this.sansintermediaireField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-ligne")]
        public Tableau_Detail_Type totalligne {
            get {
                return this.totalligneField;
            }
            set {
                this.totalligneField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Tableau_Detail_Type {
        
        private decimal capitauxField;
        
        private decimal emolumentsField;
        
        private string taxesField;
        
        /// <remarks/>
        public decimal capitaux {
            get {
                return this.capitauxField;
            }
            set {
                this.capitauxField = value;
            }
        }
        
        /// <remarks/>
        public decimal emoluments {
            get {
                return this.emolumentsField;
            }
            set {
                this.emolumentsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType="integer")]
        public string taxes {
            get {
                return this.taxesField;
            }
            set {
                this.taxesField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Tableau_Ventes_Immob_Type {
        
        private Tableau_Vte_Grp_Type maisonsindividuellesField;
        
        private Tableau_Vte_Grp_Type appartementsField;
        
        private Tableau_Vte_Grp_Type locauxindustprofccialField;
        
        private Tableau_Vte_Grp_Type agricolebatinonbatiField;
        
        private Tableau_Vte_Grp_Type terrainbatirField;
        
        private Tableau_Vte_Grp_Type nonventileField;
        
        private Tableau_Vte_Grp_Type totalventesField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("maisons-individuelles")]
        public Tableau_Vte_Grp_Type maisonsindividuelles {
            get {
                return this.maisonsindividuellesField;
            }
            set {
                this.maisonsindividuellesField = value;
            }
        }
        
        /// <remarks/>
        public Tableau_Vte_Grp_Type appartements {
            get {
                return this.appartementsField;
            }
            set {
                this.appartementsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("locaux-indust-prof-ccial")]
        public Tableau_Vte_Grp_Type locauxindustprofccial {
            get {
                return this.locauxindustprofccialField;
            }
            set {
                this.locauxindustprofccialField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("agricole-bati-non-bati")]
        public Tableau_Vte_Grp_Type agricolebatinonbati {
            get {
                return this.agricolebatinonbatiField;
            }
            set {
                this.agricolebatinonbatiField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("terrain-batir")]
        public Tableau_Vte_Grp_Type terrainbatir {
            get {
                return this.terrainbatirField;
            }
            set {
                this.terrainbatirField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("non-ventile")]
        public Tableau_Vte_Grp_Type nonventile {
            get {
                return this.nonventileField;
            }
            set {
                this.nonventileField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-ventes")]
        public Tableau_Vte_Grp_Type totalventes {
            get {
                return this.totalventesField;
            }
            set {
                this.totalventesField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Tableau_C_Type {
        
        private Tableau_Detail_Type ventesField;
        
        private Tableau_Detail_Type negociationimmobField;
        
        private Tableau_Detail_Type pretstarif68Field;
        
        private Tableau_Detail_Type pretstarif69Field;
        
        private Tableau_Detail_Type creditbailField;
        
        private Tableau_Detail_Type bailconstructionField;
        
        private Tableau_Detail_Type autresbauxField;
        
        private Tableau_Detail_Type donationsetpartanticipesField;
        
        private Tableau_Detail_Type attestationsimmobField;
        
        private Tableau_Detail_Type ouvtestamentsdonationepouxField;
        
        private Tableau_Detail_Type declsuccessionField;
        
        private Tableau_Detail_Type partagesField;
        
        private Tableau_Detail_Type totalventilesField;
        
        private Tableau_Detail_Type autresproportionnelsField;
        
        private Tableau_Detail_Type totalproportionnelField;
        
        /// <remarks/>
        public Tableau_Detail_Type ventes {
            get {
                return this.ventesField;
            }
            set {
                this.ventesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("negociation-immob")]
        public Tableau_Detail_Type negociationimmob {
            get {
                return this.negociationimmobField;
            }
            set {
                this.negociationimmobField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("prets-tarif-68")]
        public Tableau_Detail_Type pretstarif68 {
            get {
                return this.pretstarif68Field;
            }
            set {
                this.pretstarif68Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("prets-tarif-69")]
        public Tableau_Detail_Type pretstarif69 {
            get {
                return this.pretstarif69Field;
            }
            set {
                this.pretstarif69Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("credit-bail")]
        public Tableau_Detail_Type creditbail {
            get {
                return this.creditbailField;
            }
            set {
                this.creditbailField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("bail-construction")]
        public Tableau_Detail_Type bailconstruction {
            get {
                return this.bailconstructionField;
            }
            set {
                this.bailconstructionField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-baux")]
        public Tableau_Detail_Type autresbaux {
            get {
                return this.autresbauxField;
            }
            set {
                this.autresbauxField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("donations-et-part-anticipes")]
        public Tableau_Detail_Type donationsetpartanticipes {
            get {
                return this.donationsetpartanticipesField;
            }
            set {
                this.donationsetpartanticipesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("attestations-immob")]
        public Tableau_Detail_Type attestationsimmob {
            get {
                return this.attestationsimmobField;
            }
            set {
                this.attestationsimmobField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ouv-testaments-donation-epoux")]
        public Tableau_Detail_Type ouvtestamentsdonationepoux {
            get {
                return this.ouvtestamentsdonationepouxField;
            }
            set {
                this.ouvtestamentsdonationepouxField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("decl-succession")]
        public Tableau_Detail_Type declsuccession {
            get {
                return this.declsuccessionField;
            }
            set {
                this.declsuccessionField = value;
            }
        }
        
        /// <remarks/>
        public Tableau_Detail_Type partages {
            get {
                return this.partagesField;
            }
            set {
                this.partagesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-ventiles")]
        public Tableau_Detail_Type totalventiles {
            get {
                return this.totalventilesField;
            }
            set {
                this.totalventilesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-proportionnels")]
        public Tableau_Detail_Type autresproportionnels {
            get {
                return this.autresproportionnelsField;
            }
            set {
                this.autresproportionnelsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-proportionnel")]
        public Tableau_Detail_Type totalproportionnel {
            get {
                return this.totalproportionnelField;
            }
            set {
                this.totalproportionnelField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/ESTA")]
    public partial class Tableau_D_Type {
        
        private decimal negocsecteurliberaliseField;
        
        private decimal ventesfondscommerceField;
        
        private decimal bauxsecteurliberaliseField;
        
        private decimal droitspecifiquesocieteField;
        
        private decimal droitrecettesField;
        
        private decimal expertisesField;
        
        private decimal conseilpatrimonialField;
        
        private decimal conseilassocetcollectivitesField;
        
        private decimal autresconseilsjuridetfiscauxField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("negoc-secteur-liberalise")]
        public decimal negocsecteurliberalise {
            get {
                return this.negocsecteurliberaliseField;
            }
            set {
                this.negocsecteurliberaliseField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ventes-fonds-commerce")]
        public decimal ventesfondscommerce {
            get {
                return this.ventesfondscommerceField;
            }
            set {
                this.ventesfondscommerceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("baux-secteur-liberalise")]
        public decimal bauxsecteurliberalise {
            get {
                return this.bauxsecteurliberaliseField;
            }
            set {
                this.bauxsecteurliberaliseField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droit-specifique-societe")]
        public decimal droitspecifiquesociete {
            get {
                return this.droitspecifiquesocieteField;
            }
            set {
                this.droitspecifiquesocieteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droit-recettes")]
        public decimal droitrecettes {
            get {
                return this.droitrecettesField;
            }
            set {
                this.droitrecettesField = value;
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
        [System.Xml.Serialization.XmlElementAttribute("conseil-patrimonial")]
        public decimal conseilpatrimonial {
            get {
                return this.conseilpatrimonialField;
            }
            set {
                this.conseilpatrimonialField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("conseil-assoc-et-collectivites")]
        public decimal conseilassocetcollectivites {
            get {
                return this.conseilassocetcollectivitesField;
            }
            set {
                this.conseilassocetcollectivitesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-conseils-jurid-et-fiscaux")]
        public decimal autresconseilsjuridetfiscaux {
            get {
                return this.autresconseilsjuridetfiscauxField;
            }
            set {
                this.autresconseilsjuridetfiscauxField = value;
            }
        }
    }
