#pragma warning disable 1591

namespace tdbv2 {
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    [System.Xml.Serialization.XmlRootAttribute("tableau-de-bord", Namespace="http://xmlschema.ok-demat.com/TDB", IsNullable=false)]
    public class tableaudebord {
        
        private tableaudebordEntete enteteField;
        
        private tableaudebordFondsdetenusetdispos fondsdetenusetdisposField;
        
        private tableaudebordAnalysefondsroulement analysefondsroulementField;
        
        private tableaudebordOriginefondsroulement originefondsroulementField;
        
        private tableaudebordSynthese syntheseField;
        
        private tableaudebordSyntheserappelanneeprecedente syntheserappelanneeprecedenteField;
        
        private tableaudebordInformationscomplementaires informationscomplementairesField;
        
        private string codecsnField;
        
        private bool codecsnFieldSpecified;
        
        private System.DateTime datecomptableField;
        
        private bool datecomptableFieldSpecified;
        
        private ushort numeroderniereecritureField;
        
        private bool numeroderniereecritureFieldSpecified;
        
        public tableaudebordEntete entete {
            get {
                return this.enteteField;
            }
            set {
                this.enteteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus-et-dispos")]
        public tableaudebordFondsdetenusetdispos fondsdetenusetdispos {
            get {
                return this.fondsdetenusetdisposField;
            }
            set {
                this.fondsdetenusetdisposField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("analyse-fonds-roulement")]
        public tableaudebordAnalysefondsroulement analysefondsroulement {
            get {
                return this.analysefondsroulementField;
            }
            set {
                this.analysefondsroulementField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("origine-fonds-roulement")]
        public tableaudebordOriginefondsroulement originefondsroulement {
            get {
                return this.originefondsroulementField;
            }
            set {
                this.originefondsroulementField = value;
            }
        }
        
        public tableaudebordSynthese synthese {
            get {
                return this.syntheseField;
            }
            set {
                this.syntheseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("synthese-rappel-annee-precedente")]
        public tableaudebordSyntheserappelanneeprecedente syntheserappelanneeprecedente {
            get {
                return this.syntheserappelanneeprecedenteField;
            }
            set {
                this.syntheserappelanneeprecedenteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("informations-complementaires")]
        public tableaudebordInformationscomplementaires informationscomplementaires {
            get {
                return this.informationscomplementairesField;
            }
            set {
                this.informationscomplementairesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute("code-lorroza")]
        public string codecsn {
            get {
                return this.codecsnField;
            }
            set {
                this.codecsnField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool codecsnSpecified {
            get {
                return this.codecsnFieldSpecified;
            }
            set {
                this.codecsnFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute("date-comptable", DataType="date")]
        public System.DateTime datecomptable {
            get {
                return this.datecomptableField;
            }
            set {
                this.datecomptableField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool datecomptableSpecified {
            get {
                return this.datecomptableFieldSpecified;
            }
            set {
                this.datecomptableFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute("numero-derniere-ecriture")]
        public ushort numeroderniereecriture {
            get {
                return this.numeroderniereecritureField;
            }
            set {
                this.numeroderniereecritureField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool numeroderniereecritureSpecified {
            get {
                return this.numeroderniereecritureFieldSpecified;
            }
            set {
                this.numeroderniereecritureFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordEntete {
        
        private System.DateTime dategenerationField;
        
        private bool dategenerationFieldSpecified;
        
        private string codecrpcenField;
        
        private string nomlogicielField;
        
        private string noversionField;
        
        private string norecepisselogicielcomptableField;
        
        private string adressecourrielcomptableField;
        
        [System.Xml.Serialization.XmlElementAttribute("date-generation")]
        public System.DateTime dategeneration {
            get {
                return this.dategenerationField;
            }
            set {
                this.dategenerationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dategenerationSpecified {
            get {
                return this.dategenerationFieldSpecified;
            }
            set {
                this.dategenerationFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlElementAttribute("adresse-courriel-comptable")]
        public string adressecourrielcomptable {
            get {
                return this.adressecourrielcomptableField;
            }
            set {
                this.adressecourrielcomptableField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdispos {
        
        private tableaudebordFondsdetenusetdisposEncaissereglementee encaissereglementeeField;
        
        private tableaudebordFondsdetenusetdisposFondsdetenus fondsdetenusField;
        
        private tableaudebordFondsdetenusetdisposCouvfondsdetenus couvfondsdetenusField;
        
        private tableaudebordFondsdetenusetdisposTotaldisponibilitesoffice totaldisponibilitesofficeField;
        
        private tableaudebordFondsdetenusetdisposValeursmobplacement valeursmobplacementField;
        
        private tableaudebordFondsdetenusetdisposTresorerie tresorerieField;
        
        [System.Xml.Serialization.XmlElementAttribute("encaisse-reglementee")]
        public tableaudebordFondsdetenusetdisposEncaissereglementee encaissereglementee {
            get {
                return this.encaissereglementeeField;
            }
            set {
                this.encaissereglementeeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus")]
        public tableaudebordFondsdetenusetdisposFondsdetenus fondsdetenus {
            get {
                return this.fondsdetenusField;
            }
            set {
                this.fondsdetenusField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("couv-fonds-detenus")]
        public tableaudebordFondsdetenusetdisposCouvfondsdetenus couvfondsdetenus {
            get {
                return this.couvfondsdetenusField;
            }
            set {
                this.couvfondsdetenusField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-disponibilites-office")]
        public tableaudebordFondsdetenusetdisposTotaldisponibilitesoffice totaldisponibilitesoffice {
            get {
                return this.totaldisponibilitesofficeField;
            }
            set {
                this.totaldisponibilitesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("valeurs-mob-placement")]
        public tableaudebordFondsdetenusetdisposValeursmobplacement valeursmobplacement {
            get {
                return this.valeursmobplacementField;
            }
            set {
                this.valeursmobplacementField = value;
            }
        }
        
        public tableaudebordFondsdetenusetdisposTresorerie tresorerie {
            get {
                return this.tresorerieField;
            }
            set {
                this.tresorerieField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposEncaissereglementee {
        
        private decimal caisseField;
        
        private bool caisseFieldSpecified;
        
        private decimal chequesencaisserField;
        
        private bool chequesencaisserFieldSpecified;
        
        private decimal cdccomptesdispocouranteField;
        
        private bool cdccomptesdispocouranteFieldSpecified;
        
        private decimal cdccomptesdepotsobligatoiresField;
        
        private bool cdccomptesdepotsobligatoiresFieldSpecified;
        
        private decimal totalaField;
        
        private bool totalaFieldSpecified;
        
        public decimal caisse {
            get {
                return this.caisseField;
            }
            set {
                this.caisseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool caisseSpecified {
            get {
                return this.caisseFieldSpecified;
            }
            set {
                this.caisseFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cheques-encaisser")]
        public decimal chequesencaisser {
            get {
                return this.chequesencaisserField;
            }
            set {
                this.chequesencaisserField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool chequesencaisserSpecified {
            get {
                return this.chequesencaisserFieldSpecified;
            }
            set {
                this.chequesencaisserFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cdc-comptes-dispo-courante")]
        public decimal cdccomptesdispocourante {
            get {
                return this.cdccomptesdispocouranteField;
            }
            set {
                this.cdccomptesdispocouranteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool cdccomptesdispocouranteSpecified {
            get {
                return this.cdccomptesdispocouranteFieldSpecified;
            }
            set {
                this.cdccomptesdispocouranteFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cdc-comptes-depots-obligatoires")]
        public decimal cdccomptesdepotsobligatoires {
            get {
                return this.cdccomptesdepotsobligatoiresField;
            }
            set {
                this.cdccomptesdepotsobligatoiresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool cdccomptesdepotsobligatoiresSpecified {
            get {
                return this.cdccomptesdepotsobligatoiresFieldSpecified;
            }
            set {
                this.cdccomptesdepotsobligatoiresFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-a")]
        public decimal totala {
            get {
                return this.totalaField;
            }
            set {
                this.totalaField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalaSpecified {
            get {
                return this.totalaFieldSpecified;
            }
            set {
                this.totalaFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposFondsdetenus {
        
        private tableaudebordFondsdetenusetdisposFondsdetenusComptesclientscrediteurs comptesclientscrediteursField;
        
        private tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteurs autrestierscrediteursField;
        
        private decimal totalbField;
        
        private bool totalbFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-clients-crediteurs")]
        public tableaudebordFondsdetenusetdisposFondsdetenusComptesclientscrediteurs comptesclientscrediteurs {
            get {
                return this.comptesclientscrediteursField;
            }
            set {
                this.comptesclientscrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-tiers-crediteurs")]
        public tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteurs autrestierscrediteurs {
            get {
                return this.autrestierscrediteursField;
            }
            set {
                this.autrestierscrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-b")]
        public decimal totalb {
            get {
                return this.totalbField;
            }
            set {
                this.totalbField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalbSpecified {
            get {
                return this.totalbFieldSpecified;
            }
            set {
                this.totalbFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposFondsdetenusComptesclientscrediteurs {
        
        private decimal cumulsoldescrediteursField;
        
        private bool cumulsoldescrediteursFieldSpecified;
        
        private decimal comptesregulariserField;
        
        private bool comptesregulariserFieldSpecified;
        
        private decimal interetscdcrepartirField;
        
        private bool interetscdcrepartirFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("cumul-soldes-crediteurs")]
        public decimal cumulsoldescrediteurs {
            get {
                return this.cumulsoldescrediteursField;
            }
            set {
                this.cumulsoldescrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool cumulsoldescrediteursSpecified {
            get {
                return this.cumulsoldescrediteursFieldSpecified;
            }
            set {
                this.cumulsoldescrediteursFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-regulariser")]
        public decimal comptesregulariser {
            get {
                return this.comptesregulariserField;
            }
            set {
                this.comptesregulariserField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool comptesregulariserSpecified {
            get {
                return this.comptesregulariserFieldSpecified;
            }
            set {
                this.comptesregulariserFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interets-cdc-repartir")]
        public decimal interetscdcrepartir {
            get {
                return this.interetscdcrepartirField;
            }
            set {
                this.interetscdcrepartirField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool interetscdcrepartirSpecified {
            get {
                return this.interetscdcrepartirFieldSpecified;
            }
            set {
                this.interetscdcrepartirFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteurs {
        
        private tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursEtatimpotsettaxes etatimpotsettaxesField;
        
        private tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursAutrestiers autrestiersField;
        
        [System.Xml.Serialization.XmlElementAttribute("etat-impots-et-taxes")]
        public tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursEtatimpotsettaxes etatimpotsettaxes {
            get {
                return this.etatimpotsettaxesField;
            }
            set {
                this.etatimpotsettaxesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-tiers")]
        public tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursAutrestiers autrestiers {
            get {
                return this.autrestiersField;
            }
            set {
                this.autrestiersField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursEtatimpotsettaxes {
        
        private decimal enregistrementField;
        
        private bool enregistrementFieldSpecified;
        
        private decimal enregistrementsuretatsField;
        
        private bool enregistrementsuretatsFieldSpecified;
        
        private decimal conservationhypothequesField;
        
        private bool conservationhypothequesFieldSpecified;
        
        private decimal prelevementliberatoireField;
        
        private bool prelevementliberatoireFieldSpecified;
        
        private decimal autresdroitsField;
        
        private bool autresdroitsFieldSpecified;
        
        public decimal enregistrement {
            get {
                return this.enregistrementField;
            }
            set {
                this.enregistrementField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool enregistrementSpecified {
            get {
                return this.enregistrementFieldSpecified;
            }
            set {
                this.enregistrementFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("enregistrement-sur-etats")]
        public decimal enregistrementsuretats {
            get {
                return this.enregistrementsuretatsField;
            }
            set {
                this.enregistrementsuretatsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool enregistrementsuretatsSpecified {
            get {
                return this.enregistrementsuretatsFieldSpecified;
            }
            set {
                this.enregistrementsuretatsFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("conservation-hypotheques")]
        public decimal conservationhypotheques {
            get {
                return this.conservationhypothequesField;
            }
            set {
                this.conservationhypothequesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool conservationhypothequesSpecified {
            get {
                return this.conservationhypothequesFieldSpecified;
            }
            set {
                this.conservationhypothequesFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("prelevement-liberatoire")]
        public decimal prelevementliberatoire {
            get {
                return this.prelevementliberatoireField;
            }
            set {
                this.prelevementliberatoireField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool prelevementliberatoireSpecified {
            get {
                return this.prelevementliberatoireFieldSpecified;
            }
            set {
                this.prelevementliberatoireFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-droits")]
        public decimal autresdroits {
            get {
                return this.autresdroitsField;
            }
            set {
                this.autresdroitsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresdroitsSpecified {
            get {
                return this.autresdroitsFieldSpecified;
            }
            set {
                this.autresdroitsFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposFondsdetenusAutrestierscrediteursAutrestiers {
        
        private decimal fournisseursliescptesclientsField;
        
        private bool fournisseursliescptesclientsFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("fournisseurs-lies-cptes-clients")]
        public decimal fournisseursliescptesclients {
            get {
                return this.fournisseursliescptesclientsField;
            }
            set {
                this.fournisseursliescptesclientsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool fournisseursliescptesclientsSpecified {
            get {
                return this.fournisseursliescptesclientsFieldSpecified;
            }
            set {
                this.fournisseursliescptesclientsFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposCouvfondsdetenus {
        
        private decimal totalcField;
        
        private bool totalcFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("total-c")]
        public decimal totalc {
            get {
                return this.totalcField;
            }
            set {
                this.totalcField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalcSpecified {
            get {
                return this.totalcFieldSpecified;
            }
            set {
                this.totalcFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposTotaldisponibilitesoffice {
        
        private decimal chequesencaissercomptesofficeField;
        
        private bool chequesencaissercomptesofficeFieldSpecified;
        
        private decimal comptesbancairesofficeField;
        
        private bool comptesbancairesofficeFieldSpecified;
        
        private decimal totaldField;
        
        private bool totaldFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("cheques-encaisser-comptes-office")]
        public decimal chequesencaissercomptesoffice {
            get {
                return this.chequesencaissercomptesofficeField;
            }
            set {
                this.chequesencaissercomptesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool chequesencaissercomptesofficeSpecified {
            get {
                return this.chequesencaissercomptesofficeFieldSpecified;
            }
            set {
                this.chequesencaissercomptesofficeFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-bancaires-office")]
        public decimal comptesbancairesoffice {
            get {
                return this.comptesbancairesofficeField;
            }
            set {
                this.comptesbancairesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool comptesbancairesofficeSpecified {
            get {
                return this.comptesbancairesofficeFieldSpecified;
            }
            set {
                this.comptesbancairesofficeFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-d")]
        public decimal totald {
            get {
                return this.totaldField;
            }
            set {
                this.totaldField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaldSpecified {
            get {
                return this.totaldFieldSpecified;
            }
            set {
                this.totaldFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposValeursmobplacement {
        
        private decimal totaleField;
        
        private bool totaleFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("total-e")]
        public decimal totale {
            get {
                return this.totaleField;
            }
            set {
                this.totaleField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaleSpecified {
            get {
                return this.totaleFieldSpecified;
            }
            set {
                this.totaleFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordFondsdetenusetdisposTresorerie {
        
        private decimal totalfField;
        
        private bool totalfFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("total-f")]
        public decimal totalf {
            get {
                return this.totalfField;
            }
            set {
                this.totalfField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalfSpecified {
            get {
                return this.totalfFieldSpecified;
            }
            set {
                this.totalfFieldSpecified = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulement {
        
        private tableaudebordAnalysefondsroulementActifcirculant actifcirculantField;
        
        private tableaudebordAnalysefondsroulementDettescourtterme dettescourttermeField;
        
        private tableaudebordAnalysefondsroulementTresoreriemoinsdettescourtterme tresoreriemoinsdettescourttermeField;
        
        private tableaudebordAnalysefondsroulementAutrespassif autrespassifField;
        
        private tableaudebordAnalysefondsroulementFondsroulement fondsroulementField;
        
        [System.Xml.Serialization.XmlElementAttribute("actif-circulant")]
        public tableaudebordAnalysefondsroulementActifcirculant actifcirculant {
            get {
                return this.actifcirculantField;
            }
            set {
                this.actifcirculantField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-court-terme")]
        public tableaudebordAnalysefondsroulementDettescourtterme dettescourtterme {
            get {
                return this.dettescourttermeField;
            }
            set {
                this.dettescourttermeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("tresorerie-moins-dettes-court-terme")]
        public tableaudebordAnalysefondsroulementTresoreriemoinsdettescourtterme tresoreriemoinsdettescourtterme {
            get {
                return this.tresoreriemoinsdettescourttermeField;
            }
            set {
                this.tresoreriemoinsdettescourttermeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-passif")]
        public tableaudebordAnalysefondsroulementAutrespassif autrespassif {
            get {
                return this.autrespassifField;
            }
            set {
                this.autrespassifField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
        public tableaudebordAnalysefondsroulementFondsroulement fondsroulement {
            get {
                return this.fondsroulementField;
            }
            set {
                this.fondsroulementField = value;
            }
        }
    }
}

#pragma warning restore 1591
