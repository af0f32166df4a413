// Types of the tableau de bord v1 (http://xmlschema.ok-demat.com/TDB) that cs_main.cs and CMain.execTDBV1_TXT2XML use and
// that reference.cs does not hold, written in its generated form from the matching tdbv2 classes (same elements, v1 type names).
using System.Xml.Serialization;

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Fonds_Dispo_TypeValeursmobplacement {
    
    private decimal totaleField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-e")]
    public decimal totale {
        get {
            return this.totaleField;
        }
        set {
            this.totaleField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Fonds_Dispo_TypeTresorerie {
    
    private decimal totalfField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-f")]
    public decimal totalf {
        get {
            return this.totalfField;
        }
        set {
            this.totalfField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Origine_FondsRoulement_Type {
    
    private Origine_FondsRoulement_TypeRessources ressourcesField;
    
    private Origine_FondsRoulement_TypeEmploispermanents emploispermanentsField;
    
    private Origine_FondsRoulement_TypeFondsroulement fondsroulementField;
    
    /// <remarks/>
    public Origine_FondsRoulement_TypeRessources ressources {
        get {
            return this.ressourcesField;
        }
        set {
            this.ressourcesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emplois-permanents")]
    public Origine_FondsRoulement_TypeEmploispermanents emploispermanents {
        get {
            return this.emploispermanentsField;
        }
        set {
            this.emploispermanentsField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
    public Origine_FondsRoulement_TypeFondsroulement fondsroulement {
        get {
            return this.fondsroulementField;
        }
        set {
            this.fondsroulementField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Origine_FondsRoulement_TypeRessources {
    
    private Origine_FondsRoulement_TypeRessourcesCapitauxpropres capitauxpropresField;
    
    private Origine_FondsRoulement_TypeRessourcesCapitauxempruntes capitauxempruntesField;
    
    private decimal totallField;
    
    private Origine_FondsRoulement_TypeRessourcesAutresressources autresressourcesField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
    public Origine_FondsRoulement_TypeRessourcesCapitauxpropres capitauxpropres {
        get {
            return this.capitauxpropresField;
        }
        set {
            this.capitauxpropresField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("capitaux-empruntes")]
    public Origine_FondsRoulement_TypeRessourcesCapitauxempruntes capitauxempruntes {
        get {
            return this.capitauxempruntesField;
        }
        set {
            this.capitauxempruntesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-l")]
    public decimal totall {
        get {
            return this.totallField;
        }
        set {
            this.totallField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-ressources")]
    public Origine_FondsRoulement_TypeRessourcesAutresressources autresressources {
        get {
            return this.autresressourcesField;
        }
        set {
            this.autresressourcesField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Tableau_Bord_Synthese_Type {
    
    private Tableau_Bord_Synthese_TypeCompteresultatcumulmois compteresultatcumulmoisField;
    
    private Tableau_Bord_Synthese_TypeCompteresultatcumulexercice compteresultatcumulexerciceField;
    
    private Tableau_Bord_Synthese_TypeComptebilan comptebilanField;
    
    private decimal excedentcouvfondsdetenusField;
    
    private decimal tresorerieofficeField;
    
    private decimal fondsroulementField;
    
    private decimal tresoreriemoinsdettescourttermeField;
    
    private decimal clientsdebiteursField;
    
    private decimal notairesenconcoursField;
    
    private decimal compteattenteField;
    
    private decimal valeurajouteeField;
    
    private decimal excedentbrutField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-mois")]
    public Tableau_Bord_Synthese_TypeCompteresultatcumulmois compteresultatcumulmois {
        get {
            return this.compteresultatcumulmoisField;
        }
        set {
            this.compteresultatcumulmoisField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-exercice")]
    public Tableau_Bord_Synthese_TypeCompteresultatcumulexercice compteresultatcumulexercice {
        get {
            return this.compteresultatcumulexerciceField;
        }
        set {
            this.compteresultatcumulexerciceField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("compte-bilan")]
    public Tableau_Bord_Synthese_TypeComptebilan comptebilan {
        get {
            return this.comptebilanField;
        }
        set {
            this.comptebilanField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("excedent-couv-fonds-detenus")]
    public decimal excedentcouvfondsdetenus {
        get {
            return this.excedentcouvfondsdetenusField;
        }
        set {
            this.excedentcouvfondsdetenusField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("tresorerie-office")]
    public decimal tresorerieoffice {
        get {
            return this.tresorerieofficeField;
        }
        set {
            this.tresorerieofficeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
    public decimal fondsroulement {
        get {
            return this.fondsroulementField;
        }
        set {
            this.fondsroulementField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("tresorerie-moins-dettes-court-terme")]
    public decimal tresoreriemoinsdettescourtterme {
        get {
            return this.tresoreriemoinsdettescourttermeField;
        }
        set {
            this.tresoreriemoinsdettescourttermeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("clients-debiteurs")]
    public decimal clientsdebiteurs {
        get {
            return this.clientsdebiteursField;
        }
        set {
            this.clientsdebiteursField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("notaires-en-concours")]
    public decimal notairesenconcours {
        get {
            return this.notairesenconcoursField;
        }
        set {
            this.notairesenconcoursField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("compte-attente")]
    public decimal compteattente {
        get {
            return this.compteattenteField;
        }
        set {
            this.compteattenteField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("valeur-ajoutee")]
    public decimal valeurajoutee {
        get {
            return this.valeurajouteeField;
        }
        set {
            this.valeurajouteeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("excedent-brut")]
    public decimal excedentbrut {
        get {
            return this.excedentbrutField;
        }
        set {
            this.excedentbrutField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Tableau_Bord_Synthese_TypeCompteresultatcumulmois {
    
    private decimal produitsexploitationField;
    
    private decimal chargesexploitationField;
    
    private decimal resultatexploitationField;
    
    private decimal resultatfinancierField;
    
    private decimal resultatexceptionnelField;
    
    private decimal participationimpotsurbeneficeField;
    
    private decimal beneficeperteField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("produits-exploitation")]
    public decimal produitsexploitation {
        get {
            return this.produitsexploitationField;
        }
        set {
            this.produitsexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("charges-exploitation")]
    public decimal chargesexploitation {
        get {
            return this.chargesexploitationField;
        }
        set {
            this.chargesexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
    public decimal resultatexploitation {
        get {
            return this.resultatexploitationField;
        }
        set {
            this.resultatexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
    public decimal resultatfinancier {
        get {
            return this.resultatfinancierField;
        }
        set {
            this.resultatfinancierField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
    public decimal resultatexceptionnel {
        get {
            return this.resultatexceptionnelField;
        }
        set {
            this.resultatexceptionnelField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
    public decimal participationimpotsurbenefice {
        get {
            return this.participationimpotsurbeneficeField;
        }
        set {
            this.participationimpotsurbeneficeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
    public decimal beneficeperte {
        get {
            return this.beneficeperteField;
        }
        set {
            this.beneficeperteField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Tableau_Bord_Synthese_TypeCompteresultatcumulexercice {
    
    private decimal totalproduitsexploitationField;
    
    private decimal salaireschargessocField;
    
    private decimal cotisationscrpcensurproduitsField;
    
    private decimal remunerationchsocialesnotairesselField;
    
    private decimal cotisationssocialesnotairesindscpField;
    
    private decimal autreschargesexploitField;
    
    private decimal totalchargesexploitationField;
    
    private decimal resultatexploitationField;
    
    private decimal resultatfinancierField;
    
    private decimal resultatexceptionnelField;
    
    private decimal participationimpotsurbeneficeField;
    
    private decimal beneficeperteField;
    
    private decimal prelevementnotindassocscpField;
    
    private decimal situationnotindassocscpField;
    
    private string nombretaxesField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-produits-exploitation")]
    public decimal totalproduitsexploitation {
        get {
            return this.totalproduitsexploitationField;
        }
        set {
            this.totalproduitsexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("salaires-charges-soc")]
    public decimal salaireschargessoc {
        get {
            return this.salaireschargessocField;
        }
        set {
            this.salaireschargessocField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cotisations-crpcen-sur-produits")]
    public decimal cotisationscrpcensurproduits {
        get {
            return this.cotisationscrpcensurproduitsField;
        }
        set {
            this.cotisationscrpcensurproduitsField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("remuneration-ch-sociales-notaires-sel")]
    public decimal remunerationchsocialesnotairessel {
        get {
            return this.remunerationchsocialesnotairesselField;
        }
        set {
            this.remunerationchsocialesnotairesselField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-notaires-ind-scp")]
    public decimal cotisationssocialesnotairesindscp {
        get {
            return this.cotisationssocialesnotairesindscpField;
        }
        set {
            this.cotisationssocialesnotairesindscpField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-charges-exploit")]
    public decimal autreschargesexploit {
        get {
            return this.autreschargesexploitField;
        }
        set {
            this.autreschargesexploitField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-charges-exploitation")]
    public decimal totalchargesexploitation {
        get {
            return this.totalchargesexploitationField;
        }
        set {
            this.totalchargesexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
    public decimal resultatexploitation {
        get {
            return this.resultatexploitationField;
        }
        set {
            this.resultatexploitationField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
    public decimal resultatfinancier {
        get {
            return this.resultatfinancierField;
        }
        set {
            this.resultatfinancierField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
    public decimal resultatexceptionnel {
        get {
            return this.resultatexceptionnelField;
        }
        set {
            this.resultatexceptionnelField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
    public decimal participationimpotsurbenefice {
        get {
            return this.participationimpotsurbeneficeField;
        }
        set {
            this.participationimpotsurbeneficeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
    public decimal beneficeperte {
        get {
            return this.beneficeperteField;
        }
        set {
            this.beneficeperteField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("prelevement-not-ind-assoc-scp")]
    public decimal prelevementnotindassocscp {
        get {
            return this.prelevementnotindassocscpField;
        }
        set {
            this.prelevementnotindassocscpField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("situation-not-ind-assoc-scp")]
    public decimal situationnotindassocscp {
        get {
            return this.situationnotindassocscpField;
        }
        set {
            this.situationnotindassocscpField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-taxes", DataType="integer")]
    public string nombretaxes {
        get {
            return this.nombretaxesField;
        }
        set {
            this.nombretaxesField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Tableau_Bord_Synthese_TypeComptebilan {
    
    private decimal immobilisationsField;
    
    private decimal actifscirculantsdiverssaufisField;
    
    private decimal acomptesisField;
    
    private decimal valeursmobplacementField;
    
    private decimal totaldispoofficesField;
    
    private decimal encaissereglementeeField;
    
    private decimal fondsdetenusField;
    
    private decimal totalactifField;
    
    private decimal capitauxpropresField;
    
    private decimal capitauxempruntesField;
    
    private decimal autresressourcesField;
    
    private decimal dettescourttermeField;
    
    private decimal autrespassifsField;
    
    private decimal totalpassifField;
    
    /// <remarks/>
    public decimal immobilisations {
        get {
            return this.immobilisationsField;
        }
        set {
            this.immobilisationsField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("actifs-circulants-divers-sauf-is")]
    public decimal actifscirculantsdiverssaufis {
        get {
            return this.actifscirculantsdiverssaufisField;
        }
        set {
            this.actifscirculantsdiverssaufisField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("acomptes-is")]
    public decimal acomptesis {
        get {
            return this.acomptesisField;
        }
        set {
            this.acomptesisField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("valeurs-mob-placement")]
    public decimal valeursmobplacement {
        get {
            return this.valeursmobplacementField;
        }
        set {
            this.valeursmobplacementField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-dispo-offices")]
    public decimal totaldispooffices {
        get {
            return this.totaldispoofficesField;
        }
        set {
            this.totaldispoofficesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("encaisse-reglementee")]
    public decimal encaissereglementee {
        get {
            return this.encaissereglementeeField;
        }
        set {
            this.encaissereglementeeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("fonds-detenus")]
    public decimal fondsdetenus {
        get {
            return this.fondsdetenusField;
        }
        set {
            this.fondsdetenusField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-actif")]
    public decimal totalactif {
        get {
            return this.totalactifField;
        }
        set {
            this.totalactifField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
    public decimal capitauxpropres {
        get {
            return this.capitauxpropresField;
        }
        set {
            this.capitauxpropresField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("capitaux-empruntes")]
    public decimal capitauxempruntes {
        get {
            return this.capitauxempruntesField;
        }
        set {
            this.capitauxempruntesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-ressources")]
    public decimal autresressources {
        get {
            return this.autresressourcesField;
        }
        set {
            this.autresressourcesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("dettes-court-terme")]
    public decimal dettescourtterme {
        get {
            return this.dettescourttermeField;
        }
        set {
            this.dettescourttermeField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-passifs")]
    public decimal autrespassifs {
        get {
            return this.autrespassifsField;
        }
        set {
            this.autrespassifsField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-passif")]
    public decimal totalpassif {
        get {
            return this.totalpassifField;
        }
        set {
            this.totalpassifField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Info_Complementaire_Type {
    
    private Activite_Type activiteField;
    
    private Emol_Hon_Type emolhonorairesField;
    
    private Info_Complementaire_TypeComptesclients comptesclientsField;
    
    /// <remarks/>
    public Activite_Type activite {
        get {
            return this.activiteField;
        }
        set {
            this.activiteField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emol-honoraires")]
    public Emol_Hon_Type emolhonoraires {
        get {
            return this.emolhonorairesField;
        }
        set {
            this.emolhonorairesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("comptes-clients")]
    public Info_Complementaire_TypeComptesclients comptesclients {
        get {
            return this.comptesclientsField;
        }
        set {
            this.comptesclientsField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Activite_Type {
    
    private string nombreactesField;
    
    private int nombreactesannee1Field;
    
    private string declarationsuccessionField;
    
    private string declarationsuccessionannee1Field;
    
    private string nombresalariesField;
    
    private string nombresalariesannee1Field;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-actes", DataType="integer")]
    public string nombreactes {
        get {
            return this.nombreactesField;
        }
        set {
            this.nombreactesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-actes-annee-1")]
    public int nombreactesannee1 {
        get {
            return this.nombreactesannee1Field;
        }
        set {
            this.nombreactesannee1Field = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("declaration-succession", DataType="integer")]
    public string declarationsuccession {
        get {
            return this.declarationsuccessionField;
        }
        set {
            this.declarationsuccessionField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("declaration-succession-annee-1", DataType="integer")]
    public string declarationsuccessionannee1 {
        get {
            return this.declarationsuccessionannee1Field;
        }
        set {
            this.declarationsuccessionannee1Field = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-salaries", DataType="integer")]
    public string nombresalaries {
        get {
            return this.nombresalariesField;
        }
        set {
            this.nombresalariesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-salaries-annee-1", DataType="integer")]
    public string nombresalariesannee1 {
        get {
            return this.nombresalariesannee1Field;
        }
        set {
            this.nombresalariesannee1Field = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Emol_Hon_Type {
    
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
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes")]
    public decimal emolumentsfixes {
        get {
            return this.emolumentsfixesField;
        }
        set {
            this.emolumentsfixesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool emolumentsfixesSpecified {
        get {
            return this.emolumentsfixesFieldSpecified;
        }
        set {
            this.emolumentsfixesFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels")]
    public decimal emolumentsproportionnels {
        get {
            return this.emolumentsproportionnelsField;
        }
        set {
            this.emolumentsproportionnelsField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool emolumentsproportionnelsSpecified {
        get {
            return this.emolumentsproportionnelsFieldSpecified;
        }
        set {
            this.emolumentsproportionnelsFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    public decimal honoraires {
        get {
            return this.honorairesField;
        }
        set {
            this.honorairesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool honorairesSpecified {
        get {
            return this.honorairesFieldSpecified;
        }
        set {
            this.honorairesFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emoluments-acquis")]
    public decimal emolumentsacquis {
        get {
            return this.emolumentsacquisField;
        }
        set {
            this.emolumentsacquisField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool emolumentsacquisSpecified {
        get {
            return this.emolumentsacquisFieldSpecified;
        }
        set {
            this.emolumentsacquisFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("emoluments-dus")]
    public decimal emolumentsdus {
        get {
            return this.emolumentsdusField;
        }
        set {
            this.emolumentsdusField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool emolumentsdusSpecified {
        get {
            return this.emolumentsdusFieldSpecified;
        }
        set {
            this.emolumentsdusFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("remises-emol-honoraires-proches")]
    public decimal remisesemolhonorairesproches {
        get {
            return this.remisesemolhonorairesprochesField;
        }
        set {
            this.remisesemolhonorairesprochesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool remisesemolhonorairesprochesSpecified {
        get {
            return this.remisesemolhonorairesprochesFieldSpecified;
        }
        set {
            this.remisesemolhonorairesprochesFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-remises-emol-honoraires")]
    public decimal autresremisesemolhonoraires {
        get {
            return this.autresremisesemolhonorairesField;
        }
        set {
            this.autresremisesemolhonorairesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool autresremisesemolhonorairesSpecified {
        get {
            return this.autresremisesemolhonorairesFieldSpecified;
        }
        set {
            this.autresremisesemolhonorairesFieldSpecified = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-emol-honoraires")]
    public decimal totalemolhonoraires {
        get {
            return this.totalemolhonorairesField;
        }
        set {
            this.totalemolhonorairesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool totalemolhonorairesSpecified {
        get {
            return this.totalemolhonorairesFieldSpecified;
        }
        set {
            this.totalemolhonorairesFieldSpecified = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Info_Complementaire_TypeComptesclients {
    
    private Tableau_Bord_Info_Comp_Type debcollectivitelocaleField;
    
    private Tableau_Bord_Info_Comp_Type autresclientsdebField;
    
    private Tableau_Bord_Info_Comp_Type totalclientsdebField;
    
    private Tableau_Bord_Info_Comp_Type credmoinstroismoisField;
    
    private Tableau_Bord_Info_Comp_Type crednonmouvmoinsanField;
    
    private Tableau_Bord_Info_Comp_Type crednonmouvplusanField;
    
    private Tableau_Bord_Info_Comp_Type credconsignesField;
    
    private Tableau_Bord_Info_Comp_Type totalclientscredField;
    
    private Info_Complementaire_TypeComptesclientsSoldesdepuisdebexercice soldesdepuisdebexerciceField;
    
    private Tableau_Bord_Info_Comp_Type chargesabonneesField;
    
    private Info_Complementaire_TypeComptesclientsNbmvtcompte475 nbmvtcompte475Field;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("deb-collectivite-locale")]
    public Tableau_Bord_Info_Comp_Type debcollectivitelocale {
        get {
            return this.debcollectivitelocaleField;
        }
        set {
            this.debcollectivitelocaleField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("autres-clients-deb")]
    public Tableau_Bord_Info_Comp_Type autresclientsdeb {
        get {
            return this.autresclientsdebField;
        }
        set {
            this.autresclientsdebField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-clients-deb")]
    public Tableau_Bord_Info_Comp_Type totalclientsdeb {
        get {
            return this.totalclientsdebField;
        }
        set {
            this.totalclientsdebField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cred-moins-trois-mois")]
    public Tableau_Bord_Info_Comp_Type credmoinstroismois {
        get {
            return this.credmoinstroismoisField;
        }
        set {
            this.credmoinstroismoisField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cred-non-mouv-moins-an")]
    public Tableau_Bord_Info_Comp_Type crednonmouvmoinsan {
        get {
            return this.crednonmouvmoinsanField;
        }
        set {
            this.crednonmouvmoinsanField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cred-non-mouv-plus-an")]
    public Tableau_Bord_Info_Comp_Type crednonmouvplusan {
        get {
            return this.crednonmouvplusanField;
        }
        set {
            this.crednonmouvplusanField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("cred-consignes")]
    public Tableau_Bord_Info_Comp_Type credconsignes {
        get {
            return this.credconsignesField;
        }
        set {
            this.credconsignesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("total-clients-cred")]
    public Tableau_Bord_Info_Comp_Type totalclientscred {
        get {
            return this.totalclientscredField;
        }
        set {
            this.totalclientscredField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("soldes-depuis-deb-exercice")]
    public Info_Complementaire_TypeComptesclientsSoldesdepuisdebexercice soldesdepuisdebexercice {
        get {
            return this.soldesdepuisdebexerciceField;
        }
        set {
            this.soldesdepuisdebexerciceField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("charges-abonnees")]
    public Tableau_Bord_Info_Comp_Type chargesabonnees {
        get {
            return this.chargesabonneesField;
        }
        set {
            this.chargesabonneesField = value;
        }
    }
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nb-mvt-compte-475")]
    public Info_Complementaire_TypeComptesclientsNbmvtcompte475 nbmvtcompte475 {
        get {
            return this.nbmvtcompte475Field;
        }
        set {
            this.nbmvtcompte475Field = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Info_Complementaire_TypeComptesclientsSoldesdepuisdebexercice {
    
    private int nombrecomptesField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
    public int nombrecomptes {
        get {
            return this.nombrecomptesField;
        }
        set {
            this.nombrecomptesField = value;
        }
    }
}

/// <remarks/>
[System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
[System.SerializableAttribute()]
[System.Diagnostics.DebuggerStepThroughAttribute()]
[System.ComponentModel.DesignerCategoryAttribute("code")]
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
public partial class Info_Complementaire_TypeComptesclientsNbmvtcompte475 {
    
    private int nombrecomptesField;
    
    /// <remarks/>
    [System.Xml.Serialization.XmlElementAttribute("nombre-comptes")]
    public int nombrecomptes {
        get {
            return this.nombrecomptesField;
        }
        set {
            this.nombrecomptesField = value;
        }
    }
}
