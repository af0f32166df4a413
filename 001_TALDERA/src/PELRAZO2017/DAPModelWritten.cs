/*
 * PELRAZO2017: classes of the declaration that the export fills (cDataLORROZA.V2017.cs) and that no generated file of
 * this year held, written from their users in the style of the generated classes beside them.
 */
namespace PELRAZO2017 {
    using System.Xml.Serialization;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("declaration-d-activite-professionnelle", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class declarationdactiviteprofessionnelle {
        
        private string datedebutperiodeField;
        
        private string anneecivileField;
        
        private string dateclotureperiodeField;
        
        private string dateextractionField;
        
        private Statut_Dap_Type statutdapField;
        
        private bool statutdapSpecifiedField;
        
        private string idField;
        
        private dap dapField;
        
        private bilan bilanField;
        
        private resultatprofessionnel resultatprofessionnelField;
        
        private string commentairesField;
        
        [System.Xml.Serialization.XmlElementAttribute("date-debut-periode")]
        public string datedebutperiode {
            get {
                return this.datedebutperiodeField;
            }
            set {
                this.datedebutperiodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("annee-civile")]
        public string anneecivile {
            get {
                return this.anneecivileField;
            }
            set {
                this.anneecivileField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("date-cloture-periode")]
        public string dateclotureperiode {
            get {
                return this.dateclotureperiodeField;
            }
            set {
                this.dateclotureperiodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("date-extraction")]
        public string dateextraction {
            get {
                return this.dateextractionField;
            }
            set {
                this.dateextractionField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("statut-dap")]
        public Statut_Dap_Type statutdap {
            get {
                return this.statutdapField;
            }
            set {
                this.statutdapField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool statutdapSpecified {
            get {
                return this.statutdapSpecifiedField;
            }
            set {
                this.statutdapSpecifiedField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute(DataType="ID")]
        public string id {
            get {
                return this.idField;
            }
            set {
                this.idField = value;
            }
        }
        
        public dap dap {
            get {
                return this.dapField;
            }
            set {
                this.dapField = value;
            }
        }
        
        public bilan bilan {
            get {
                return this.bilanField;
            }
            set {
                this.bilanField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-professionnel")]
        public resultatprofessionnel resultatprofessionnel {
            get {
                return this.resultatprofessionnelField;
            }
            set {
                this.resultatprofessionnelField = value;
            }
        }
        
        public string commentaires {
            get {
                return this.commentairesField;
            }
            set {
                this.commentairesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class dap {
        
        private volet1 volet1Field;
        
        private volet2 volet2Field;
        
        private volet3 volet3Field;
        
        [System.Xml.Serialization.XmlElementAttribute("volet-1")]
        public volet1 volet1 {
            get {
                return this.volet1Field;
            }
            set {
                this.volet1Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("volet-2")]
        public volet2 volet2 {
            get {
                return this.volet2Field;
            }
            set {
                this.volet2Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("volet-3")]
        public volet3 volet3 {
            get {
                return this.volet3Field;
            }
            set {
                this.volet3Field = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-1", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet1 {
        
        private cadrea cadreaField;
        
        private cadreb cadrebField;
        
        private cadrec cadrecField;
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-a")]
        public cadrea cadrea {
            get {
                return this.cadreaField;
            }
            set {
                this.cadreaField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-b")]
        public cadreb cadreb {
            get {
                return this.cadrebField;
            }
            set {
                this.cadrebField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cadre-c")]
        public cadrec cadrec {
            get {
                return this.cadrecField;
            }
            set {
                this.cadrecField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-a", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadrea {
        
        private string codecsnField;
        
        private string codecrpcenField;
        
        private string nomtitulaireofficeField;
        
        private string raisonsocialeoudenominationField;
        
        private string entreebatimentimmeubleresidenceziField;
        
        private string numeroetlibellelavoieField;
        
        private string codepostalcadreAField;
        
        private string nosiretofficeField;
        
        private string nosirenofficeField;
        
        private string notelephoneField;
        
        private string notelecopieField;
        
        private string adressecourrielreferentdapofficeField;
        
        [System.Xml.Serialization.XmlElementAttribute("code-csn")]
        public string codecsn {
            get {
                return this.codecsnField;
            }
            set {
                this.codecsnField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("code-crpcen")]
        public string codecrpcen {
            get {
                return this.codecrpcenField;
            }
            set {
                this.codecrpcenField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nom-titulaire-office")]
        public string nomtitulaireoffice {
            get {
                return this.nomtitulaireofficeField;
            }
            set {
                this.nomtitulaireofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("raison-sociale-ou-denomination")]
        public string raisonsocialeoudenomination {
            get {
                return this.raisonsocialeoudenominationField;
            }
            set {
                this.raisonsocialeoudenominationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("entree-batiment-immeuble-residence-zi")]
        public string entreebatimentimmeubleresidencezi {
            get {
                return this.entreebatimentimmeubleresidenceziField;
            }
            set {
                this.entreebatimentimmeubleresidenceziField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("numero-et-libelle-la-voie")]
        public string numeroetlibellelavoie {
            get {
                return this.numeroetlibellelavoieField;
            }
            set {
                this.numeroetlibellelavoieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("code-postal")]
        public string codepostalcadreA {
            get {
                return this.codepostalcadreAField;
            }
            set {
                this.codepostalcadreAField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-siret-office")]
        public string nosiretoffice {
            get {
                return this.nosiretofficeField;
            }
            set {
                this.nosiretofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-siren-office")]
        public string nosirenoffice {
            get {
                return this.nosirenofficeField;
            }
            set {
                this.nosirenofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-telephone")]
        public string notelephone {
            get {
                return this.notelephoneField;
            }
            set {
                this.notelephoneField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-telecopie")]
        public string notelecopie {
            get {
                return this.notelecopieField;
            }
            set {
                this.notelecopieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("adresse-courriel-referent-dap-office")]
        public string adressecourrielreferentdapoffice {
            get {
                return this.adressecourrielreferentdapofficeField;
            }
            set {
                this.adressecourrielreferentdapofficeField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-b", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadreb {
        
        private string nombredactesaurepertoireField;
        
        private string nombredeclarationssuccessionField;
        
        private Type_Office_Type typedofficeField;
        
        private string nombredofficeslasdnField;
        
        private regimefiscal regimefiscalField;
        
        private string nbpartsactioncapitalsocialsocieteField;
        
        [System.Xml.Serialization.XmlElementAttribute("nombre-d-actes-au-repertoire")]
        public string nombredactesaurepertoire {
            get {
                return this.nombredactesaurepertoireField;
            }
            set {
                this.nombredactesaurepertoireField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nombre-declarations-succession")]
        public string nombredeclarationssuccession {
            get {
                return this.nombredeclarationssuccessionField;
            }
            set {
                this.nombredeclarationssuccessionField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("type-d-office")]
        public Type_Office_Type typedoffice {
            get {
                return this.typedofficeField;
            }
            set {
                this.typedofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nombre-d-offices-la-sdn")]
        public string nombredofficeslasdn {
            get {
                return this.nombredofficeslasdnField;
            }
            set {
                this.nombredofficeslasdnField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("regime-fiscal")]
        public regimefiscal regimefiscal {
            get {
                return this.regimefiscalField;
            }
            set {
                this.regimefiscalField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nb-parts-action-capital-social-societe")]
        public string nbpartsactioncapitalsocialsociete {
            get {
                return this.nbpartsactioncapitalsocialsocieteField;
            }
            set {
                this.nbpartsactioncapitalsocialsocieteField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-c", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadrec {
        
        private nombresnotaireshorsnotairessalaries nombresnotaireshorsnotairessalariesField;
        
        private string nombrenotairessalariesnonassociesField;
        
        private effectifdeclarecrpcenaladatefinperiode effectifdeclarecrpcenaladatefinperiodeField;
        
        private string notsalariestpspleinField;
        
        private string notsalariestpspartielField;
        
        private string notassistanttpspleinField;
        
        private string notassistanttpspartielField;
        
        private string notstagiairestpspleinField;
        
        private string notstagiairestpspartielField;
        
        private string autrescadrestpspleinField;
        
        private string autrescadrestpspartielField;
        
        private string autrestechnicienstpspleinField;
        
        private string autrestechnicienstpspartielField;
        
        private string employestpspleinField;
        
        private string employestpspartielField;
        
        private string autrespersonnesappointeesField;
        
        private decimal equivalenttempspleinenfindexerciceField;
        
        private string nomlogicielField;
        
        private string noversionField;
        
        private string norecepisselogicielcomptableField;
        
        [System.Xml.Serialization.XmlElementAttribute("nombres-notaires-hors-notaires-salaries")]
        public nombresnotaireshorsnotairessalaries nombresnotaireshorsnotairessalaries {
            get {
                return this.nombresnotaireshorsnotairessalariesField;
            }
            set {
                this.nombresnotaireshorsnotairessalariesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nombre-notaires-salaries-non-associes")]
        public string nombrenotairessalariesnonassocies {
            get {
                return this.nombrenotairessalariesnonassociesField;
            }
            set {
                this.nombrenotairessalariesnonassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("effectif-declare-crpcen-a-la-date-fin-periode")]
        public effectifdeclarecrpcenaladatefinperiode effectifdeclarecrpcenaladatefinperiode {
            get {
                return this.effectifdeclarecrpcenaladatefinperiodeField;
            }
            set {
                this.effectifdeclarecrpcenaladatefinperiodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-salaries-tps-plein")]
        public string notsalariestpsplein {
            get {
                return this.notsalariestpspleinField;
            }
            set {
                this.notsalariestpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-salaries-tps-partiel")]
        public string notsalariestpspartiel {
            get {
                return this.notsalariestpspartielField;
            }
            set {
                this.notsalariestpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-assistant-tps-plein")]
        public string notassistanttpsplein {
            get {
                return this.notassistanttpspleinField;
            }
            set {
                this.notassistanttpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-assistant-tps-partiel")]
        public string notassistanttpspartiel {
            get {
                return this.notassistanttpspartielField;
            }
            set {
                this.notassistanttpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-stagiaires-tps-plein")]
        public string notstagiairestpsplein {
            get {
                return this.notstagiairestpspleinField;
            }
            set {
                this.notstagiairestpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("not-stagiaires-tps-partiel")]
        public string notstagiairestpspartiel {
            get {
                return this.notstagiairestpspartielField;
            }
            set {
                this.notstagiairestpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-cadres-tps-plein")]
        public string autrescadrestpsplein {
            get {
                return this.autrescadrestpspleinField;
            }
            set {
                this.autrescadrestpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-cadres-tps-partiel")]
        public string autrescadrestpspartiel {
            get {
                return this.autrescadrestpspartielField;
            }
            set {
                this.autrescadrestpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-techniciens-tps-plein")]
        public string autrestechnicienstpsplein {
            get {
                return this.autrestechnicienstpspleinField;
            }
            set {
                this.autrestechnicienstpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-techniciens-tps-partiel")]
        public string autrestechnicienstpspartiel {
            get {
                return this.autrestechnicienstpspartielField;
            }
            set {
                this.autrestechnicienstpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("employes-tps-plein")]
        public string employestpsplein {
            get {
                return this.employestpspleinField;
            }
            set {
                this.employestpspleinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("employes-tps-partiel")]
        public string employestpspartiel {
            get {
                return this.employestpspartielField;
            }
            set {
                this.employestpspartielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-personnes-appointees")]
        public string autrespersonnesappointees {
            get {
                return this.autrespersonnesappointeesField;
            }
            set {
                this.autrespersonnesappointeesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("equivalent-temps-plein-en-fin-d-exercice")]
        public decimal equivalenttempspleinenfindexercice {
            get {
                return this.equivalenttempspleinenfindexerciceField;
            }
            set {
                this.equivalenttempspleinenfindexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nom-logiciel")]
        public string nomlogiciel {
            get {
                return this.nomlogicielField;
            }
            set {
                this.nomlogicielField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-version")]
        public string noversion {
            get {
                return this.noversionField;
            }
            set {
                this.noversionField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("no-recepisse-logiciel-comptable")]
        public string norecepisselogicielcomptable {
            get {
                return this.norecepisselogicielcomptableField;
            }
            set {
                this.norecepisselogicielcomptableField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("nombres-notaires-hors-notaires-salaries", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class nombresnotaireshorsnotairessalaries {
        
        private string horsnotairessalariesField;
        
        private string dontnotairesassociesenindustrieseulementField;
        
        [System.Xml.Serialization.XmlElementAttribute("hors-notaires-salaries")]
        public string horsnotairessalaries {
            get {
                return this.horsnotairessalariesField;
            }
            set {
                this.horsnotairessalariesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dont-notaires-associes-en-industrie-seulement")]
        public string dontnotairesassociesenindustrieseulement {
            get {
                return this.dontnotairesassociesenindustrieseulementField;
            }
            set {
                this.dontnotairesassociesenindustrieseulementField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("effectif-declare-crpcen-a-la-date-fin-periode", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class effectifdeclarecrpcenaladatefinperiode {
        
        private string effectifField;
        
        private string encddField;
        
        public string effectif {
            get {
                return this.effectifField;
            }
            set {
                this.effectifField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("en-cdd")]
        public string encdd {
            get {
                return this.encddField;
            }
            set {
                this.encddField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-2", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet2 {
        
        private notairesporteurspartsoudactionsclotureexercicecomptable[] cadred1Field;
        
        private notairespasenexerciceaucourslannee[] cadred2Field;
        
        private totalpourtouteslesreferencesdescadresd1etd2 totalpourtouteslesreferencesdescadresd1etd2Field;
        
        [System.Xml.Serialization.XmlArrayAttribute("cadre-d1")]
        [System.Xml.Serialization.XmlArrayItemAttribute("notaires-porteurs-parts-ou-d-actions-cloture-exercice-comptable", IsNullable=false)]
        public notairesporteurspartsoudactionsclotureexercicecomptable[] cadred1 {
            get {
                return this.cadred1Field;
            }
            set {
                this.cadred1Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("cadre-d2")]
        [System.Xml.Serialization.XmlArrayItemAttribute("notaires-pas-en-exercice-au-cours-l-annee", IsNullable=false)]
        public notairespasenexerciceaucourslannee[] cadred2 {
            get {
                return this.cadred2Field;
            }
            set {
                this.cadred2Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-pour-toutes-les-references-des-cadres-d1-et-d2")]
        public totalpourtouteslesreferencesdescadresd1etd2 totalpourtouteslesreferencesdescadresd1etd2 {
            get {
                return this.totalpourtouteslesreferencesdescadresd1etd2Field;
            }
            set {
                this.totalpourtouteslesreferencesdescadresd1etd2Field = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("notaires-porteurs-parts-ou-d-actions-cloture-exercice-comptable", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class notairesporteurspartsoudactionsclotureexercicecomptable {
        
        private string nomField;
        
        private string referencesField;
        
        private string codenotaireinterneaucsnencoursexerciceField;
        
        private string prenomField;
        
        private statut[] lesstatutsField;
        
        private string nbpartsoudactionsclotureexercicecomptablecapitalField;
        
        private string nbpartsoudactionsclotureexercicecomptableindustrieField;
        
        private repartitiondesresultatsetcertainescharges repartitiondesresultatsetcertaineschargesField;
        
        public string nom {
            get {
                return this.nomField;
            }
            set {
                this.nomField = value;
            }
        }
        
        public string references {
            get {
                return this.referencesField;
            }
            set {
                this.referencesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("code-notaire-interne-au-csn-en-cours-exercice")]
        public string codenotaireinterneaucsnencoursexercice {
            get {
                return this.codenotaireinterneaucsnencoursexerciceField;
            }
            set {
                this.codenotaireinterneaucsnencoursexerciceField = value;
            }
        }
        
        public string prenom {
            get {
                return this.prenomField;
            }
            set {
                this.prenomField = value;
            }
        }
        
        [System.Xml.Serialization.XmlArrayAttribute("les-statuts")]
        [System.Xml.Serialization.XmlArrayItemAttribute("statut", IsNullable=false)]
        public statut[] lesstatuts {
            get {
                return this.lesstatutsField;
            }
            set {
                this.lesstatutsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nb-parts-ou-d-actions-cloture-exercice-comptable-capital")]
        public string nbpartsoudactionsclotureexercicecomptablecapital {
            get {
                return this.nbpartsoudactionsclotureexercicecomptablecapitalField;
            }
            set {
                this.nbpartsoudactionsclotureexercicecomptablecapitalField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("nb-parts-ou-d-actions-cloture-exercice-comptable-industrie")]
        public string nbpartsoudactionsclotureexercicecomptableindustrie {
            get {
                return this.nbpartsoudactionsclotureexercicecomptableindustrieField;
            }
            set {
                this.nbpartsoudactionsclotureexercicecomptableindustrieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("repartition-des-resultats-et-certaines-charges")]
        public repartitiondesresultatsetcertainescharges repartitiondesresultatsetcertainescharges {
            get {
                return this.repartitiondesresultatsetcertaineschargesField;
            }
            set {
                this.repartitiondesresultatsetcertaineschargesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class statut {
        
        private string datedebutperiodeField;
        
        private string datefinField;
        
        private Statut_Type ValueField;
        
        [System.Xml.Serialization.XmlAttributeAttribute("date-debut-periode")]
        public string datedebutperiode {
            get {
                return this.datedebutperiodeField;
            }
            set {
                this.datedebutperiodeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute("date-fin")]
        public string datefin {
            get {
                return this.datefinField;
            }
            set {
                this.datefinField = value;
            }
        }
        
        [System.Xml.Serialization.XmlTextAttribute()]
        public Statut_Type Value {
            get {
                return this.ValueField;
            }
            set {
                this.ValueField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("repartition-des-resultats-et-certaines-charges", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class repartitiondesresultatsetcertainescharges {
        
        private decimal quotepartbeneficeouperteField;
        
        private decimal cotisationssocialesnotaireField;
        
        private decimal capitalremboursedanslanneeField;
        
        private decimal interetsdesempruntsprofessionnelsassocieField;
        
        private decimal beneficedistribuablealassocieField;
        
        private decimal remunerationnotaireassocieenselField;
        
        private decimal remunerationnotairesalarieField;
        
        [System.Xml.Serialization.XmlElementAttribute("quote-part-benefice-ou-perte")]
        public decimal quotepartbeneficeouperte {
            get {
                return this.quotepartbeneficeouperteField;
            }
            set {
                this.quotepartbeneficeouperteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-notaire")]
        public decimal cotisationssocialesnotaire {
            get {
                return this.cotisationssocialesnotaireField;
            }
            set {
                this.cotisationssocialesnotaireField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("capital-rembourse-dans-l-annee")]
        public decimal capitalremboursedanslannee {
            get {
                return this.capitalremboursedanslanneeField;
            }
            set {
                this.capitalremboursedanslanneeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interets-des-emprunts-professionnels-associe")]
        public decimal interetsdesempruntsprofessionnelsassocie {
            get {
                return this.interetsdesempruntsprofessionnelsassocieField;
            }
            set {
                this.interetsdesempruntsprofessionnelsassocieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("benefice-distribuable-a-l-associe")]
        public decimal beneficedistribuablealassocie {
            get {
                return this.beneficedistribuablealassocieField;
            }
            set {
                this.beneficedistribuablealassocieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-notaire-associe-en-sel")]
        public decimal remunerationnotaireassocieensel {
            get {
                return this.remunerationnotaireassocieenselField;
            }
            set {
                this.remunerationnotaireassocieenselField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-notaire-salarie")]
        public decimal remunerationnotairesalarie {
            get {
                return this.remunerationnotairesalarieField;
            }
            set {
                this.remunerationnotairesalarieField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisations-corporelles", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class immobilisationscorporelles {
        
        private terrains terrainsField;
        
        private constructions constructionsField;
        
        private installationsagencementsamenagements installationsagencementsamenagementsField;
        
        private materieltransport materieltransportField;
        
        private materielbureauetmaterielinformatique materielbureauetmaterielinformatiqueField;
        
        private mobilierbureau mobilierbureauField;
        
        private immobilisationscorporellesencours immobilisationscorporellesencoursField;
        
        public terrains terrains {
            get {
                return this.terrainsField;
            }
            set {
                this.terrainsField = value;
            }
        }
        
        public constructions constructions {
            get {
                return this.constructionsField;
            }
            set {
                this.constructionsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("installations-agencements-amenagements")]
        public installationsagencementsamenagements installationsagencementsamenagements {
            get {
                return this.installationsagencementsamenagementsField;
            }
            set {
                this.installationsagencementsamenagementsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("materiel-transport")]
        public materieltransport materieltransport {
            get {
                return this.materieltransportField;
            }
            set {
                this.materieltransportField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("materiel-bureau-et-materiel-informatique")]
        public materielbureauetmaterielinformatique materielbureauetmaterielinformatique {
            get {
                return this.materielbureauetmaterielinformatiqueField;
            }
            set {
                this.materielbureauetmaterielinformatiqueField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("mobilier-bureau")]
        public mobilierbureau mobilierbureau {
            get {
                return this.mobilierbureauField;
            }
            set {
                this.mobilierbureauField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-corporelles-en-cours")]
        public immobilisationscorporellesencours immobilisationscorporellesencours {
            get {
                return this.immobilisationscorporellesencoursField;
            }
            set {
                this.immobilisationscorporellesencoursField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class terrains {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class constructions {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("installations-agencements-amenagements", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class installationsagencementsamenagements {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("materiel-transport", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class materieltransport {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("materiel-bureau-et-materiel-informatique", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class materielbureauetmaterielinformatique {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("mobilier-bureau", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class mobilierbureau {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisations-corporelles-en-cours", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class immobilisationscorporellesencours {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisation-financieres", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class immobilisationfinancieres {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    public partial class actifimmobiliseTotal {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("actif-circulant-et-comptes-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class actifcirculantetcomptesregularisation {
        
        private actifcirculant actifcirculantField;
        
        private comptesregularisation comptesregularisationField;
        
        private actifcirculantetcomptesregularisationTotal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("actif-circulant")]
        public actifcirculant actifcirculant {
            get {
                return this.actifcirculantField;
            }
            set {
                this.actifcirculantField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-regularisation")]
        public comptesregularisation comptesregularisation {
            get {
                return this.comptesregularisationField;
            }
            set {
                this.comptesregularisationField = value;
            }
        }
        
        public actifcirculantetcomptesregularisationTotal total {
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
    [System.Xml.Serialization.XmlRootAttribute("actif-circulant", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class actifcirculant {
        
        private stocksetencours stocksetencoursField;
        
        private avancesetacomptesversessurcommandes avancesetacomptesversessurcommandesField;
        
        private creances creancesField;
        
        private capitalsouscritappelenonverse capitalsouscritappelenonverseField;
        
        private valeursmobilieresplacement valeursmobilieresplacementField;
        
        private disponibilites disponibilitesField;
        
        [System.Xml.Serialization.XmlElementAttribute("stocks-et-en-cours")]
        public stocksetencours stocksetencours {
            get {
                return this.stocksetencoursField;
            }
            set {
                this.stocksetencoursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("avances-et-acomptes-verses-sur-commandes")]
        public avancesetacomptesversessurcommandes avancesetacomptesversessurcommandes {
            get {
                return this.avancesetacomptesversessurcommandesField;
            }
            set {
                this.avancesetacomptesversessurcommandesField = value;
            }
        }
        
        public creances creances {
            get {
                return this.creancesField;
            }
            set {
                this.creancesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("capital-souscrit-appele-non-verse")]
        public capitalsouscritappelenonverse capitalsouscritappelenonverse {
            get {
                return this.capitalsouscritappelenonverseField;
            }
            set {
                this.capitalsouscritappelenonverseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("valeurs-mobilieres-placement")]
        public valeursmobilieresplacement valeursmobilieresplacement {
            get {
                return this.valeursmobilieresplacementField;
            }
            set {
                this.valeursmobilieresplacementField = value;
            }
        }
        
        public disponibilites disponibilites {
            get {
                return this.disponibilitesField;
            }
            set {
                this.disponibilitesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("stocks-et-en-cours", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class stocksetencours {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("avances-et-acomptes-verses-sur-commandes", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class avancesetacomptesversessurcommandes {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class creances {
        
        private creancesclientetcomptesrattaches creancesclientetcomptesrattachesField;
        
        private creancesnotairesenconcoursetenparticipation creancesnotairesenconcoursetenparticipationField;
        
        private autrescreances autrescreancesField;
        
        [System.Xml.Serialization.XmlElementAttribute("creances-client-et-comptes-rattaches")]
        public creancesclientetcomptesrattaches creancesclientetcomptesrattaches {
            get {
                return this.creancesclientetcomptesrattachesField;
            }
            set {
                this.creancesclientetcomptesrattachesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("creances-notaires-en-concours-et-en-participation")]
        public creancesnotairesenconcoursetenparticipation creancesnotairesenconcoursetenparticipation {
            get {
                return this.creancesnotairesenconcoursetenparticipationField;
            }
            set {
                this.creancesnotairesenconcoursetenparticipationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-creances")]
        public autrescreances autrescreances {
            get {
                return this.autrescreancesField;
            }
            set {
                this.autrescreancesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("creances-client-et-comptes-rattaches", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class creancesclientetcomptesrattaches {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("creances-notaires-en-concours-et-en-participation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class creancesnotairesenconcoursetenparticipation {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("autres-creances", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class autrescreances {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("capital-souscrit-appele-non-verse", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class capitalsouscritappelenonverse {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("valeurs-mobilieres-placement", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class valeursmobilieresplacement {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class disponibilites {
        
        private etablissementsdepositairesautorises etablissementsdepositairesautorisesField;
        
        private fondsdetenuspourcomptetiers fondsdetenuspourcomptetiersField;
        
        private autresdisponibilites autresdisponibilitesField;
        
        [System.Xml.Serialization.XmlElementAttribute("etablissements-depositaires-autorises")]
        public etablissementsdepositairesautorises etablissementsdepositairesautorises {
            get {
                return this.etablissementsdepositairesautorisesField;
            }
            set {
                this.etablissementsdepositairesautorisesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus-pour-compte-tiers")]
        public fondsdetenuspourcomptetiers fondsdetenuspourcomptetiers {
            get {
                return this.fondsdetenuspourcomptetiersField;
            }
            set {
                this.fondsdetenuspourcomptetiersField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-disponibilites")]
        public autresdisponibilites autresdisponibilites {
            get {
                return this.autresdisponibilitesField;
            }
            set {
                this.autresdisponibilitesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("etablissements-depositaires-autorises", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class etablissementsdepositairesautorises {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("fonds-detenus-pour-compte-tiers", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class fondsdetenuspourcomptetiers {
        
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
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/DAP")]
    public partial class Produit_Type {
        
        private decimal produitsField;
        
        private decimal reprisesuramortissementsetprovisionsField;
        
        private decimal transfertdechargesField;
        
        private decimal totalField;
        
        public decimal produits {
            get {
                return this.produitsField;
            }
            set {
                this.produitsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("reprises-sur-amortissements-et-provisions")]
        public decimal reprisesuramortissementsetprovisions {
            get {
                return this.reprisesuramortissementsetprovisionsField;
            }
            set {
                this.reprisesuramortissementsetprovisionsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("transfert-de-charges")]
        public decimal transfertdecharges {
            get {
                return this.transfertdechargesField;
            }
            set {
                this.transfertdechargesField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/DAP")]
    public partial class Charges_Type {
        
        private decimal dotationsauxamortissementsetauxprovisionsField;
        
        private decimal chargesField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("dotations-aux-amortissements-et-aux-provisions")]
        public decimal dotationsauxamortissementsetauxprovisions {
            get {
                return this.dotationsauxamortissementsetauxprovisionsField;
            }
            set {
                this.dotationsauxamortissementsetauxprovisionsField = value;
            }
        }
        
        public decimal charges {
            get {
                return this.chargesField;
            }
            set {
                this.chargesField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/DAP")]
    public enum Statut_Dap_Type {
        
        D,
        
        P
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/DAP")]
    public enum Statut_Type {
        
        [System.Xml.Serialization.XmlEnumAttribute("Notaire individuel")]
        Notaireindividuel,
        
        [System.Xml.Serialization.XmlEnumAttribute("Notaire salarié non associé")]
        Notairesalariénonassocié,
        
        [System.Xml.Serialization.XmlEnumAttribute("Notaire associé en SCP")]
        NotaireassociéenSCP,
        
        [System.Xml.Serialization.XmlEnumAttribute("Notaire associé salarié")]
        Notaireassociésalarié,
        
        [System.Xml.Serialization.XmlEnumAttribute("PDG, DG ou Gérant de SEL")]
        PDGDGouGérantdeSEL
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/DAP")]
    public enum Type_Office_Type {
        
        [System.Xml.Serialization.XmlEnumAttribute("Office Individuel")]
        OfficeIndividuel,
        
        SCP,
        
        SELAFA,
        
        SELARL,
        
        SELCA,
        
        SELAS,
        
        SELASU,
        
        SDN
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    public enum regimefiscal {
        
        IR,
        
        IS
    }
}
