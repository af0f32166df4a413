using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Xml.Serialization;

namespace SELLETIA {

[Serializable]
[DesignerCategory("code")]
[XmlRoot("charges-constatees-d-avance", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
public class chargesconstateesdavance {
    
    private decimal ammortisField;
    
    private decimal brutField;
    
    private decimal netField;
    
    [XmlAttribute()]
    public decimal ammortis {
        get {
            return this.ammortisField;
        }
        set {
            this.ammortisField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal brut {
        get {
            return this.brutField;
        }
        set {
            this.brutField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal net {
        get {
            return this.netField;
        }
        set {
            this.netField = value;
        }
    }
}

[Serializable]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DebuggerStepThrough()]
[DesignerCategory("code")]
[GeneratedCode("xsd", "2.0.50727.1432")]
public class actifcirculantetcomptesregularisationTotal {
    
    private decimal ammortisField;
    
    private decimal brutField;
    
    private decimal netField;
    
    [XmlAttribute()]
    public decimal ammortis {
        get {
            return this.ammortisField;
        }
        set {
            this.ammortisField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal brut {
        get {
            return this.brutField;
        }
        set {
            this.brutField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal net {
        get {
            return this.netField;
        }
        set {
            this.netField = value;
        }
    }
}

[Serializable]
[DesignerCategory("code")]
[XmlRoot("charges-a-repartir-sur-plusieurs-exercices", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
public class chargesarepartirsurplusieursexercices {
    
    private decimal ammortisField;
    
    private decimal brutField;
    
    private decimal netField;
    
    [XmlAttribute()]
    public decimal ammortis {
        get {
            return this.ammortisField;
        }
        set {
            this.ammortisField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal brut {
        get {
            return this.brutField;
        }
        set {
            this.brutField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal net {
        get {
            return this.netField;
        }
        set {
            this.netField = value;
        }
    }
}

[Serializable]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot("total-general", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DebuggerStepThrough()]
[DesignerCategory("code")]
[GeneratedCode("xsd", "2.0.50727.1432")]
public class totalgeneral {
    
    private decimal ammortisField;
    
    private decimal brutField;
    
    private decimal netField;
    
    [XmlAttribute()]
    public decimal ammortis {
        get {
            return this.ammortisField;
        }
        set {
            this.ammortisField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal brut {
        get {
            return this.brutField;
        }
        set {
            this.brutField = value;
        }
    }
    
    [XmlAttribute()]
    public decimal net {
        get {
            return this.netField;
        }
        set {
            this.netField = value;
        }
    }
}

[Serializable]
[XmlRoot("volet-5", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DebuggerStepThrough()]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DesignerCategory("code")]
public class volet5 {
    
    private passif passifField;
    
    private string[] textField;
    
    public passif passif {
        get {
            return this.passifField;
        }
        set {
            this.passifField = value;
        }
    }
    
    [XmlText()]
    public string[] Text {
        get {
            return this.textField;
        }
        set {
            this.textField = value;
        }
    }
}

[Serializable]
[GeneratedCode("xsd", "2.0.50727.1432")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DebuggerStepThrough()]
[DesignerCategory("code")]
[XmlRoot(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
public class passif {
    
    private capitauxpropres capitauxpropresField;
    
    private decimal provisionspourrisquesetchargesField;
    
    private dettesetcomptesderegularisation dettesetcomptesderegularisationField;
    
    private decimal totalgeneralField;
    
    private string[] textField;
    
    [XmlElement("capitaux-propres")]
    public capitauxpropres capitauxpropres {
        get {
            return this.capitauxpropresField;
        }
        set {
            this.capitauxpropresField = value;
        }
    }
    
    [XmlElement("provisions-pour-risques-et-charges")]
    public decimal provisionspourrisquesetcharges {
        get {
            return this.provisionspourrisquesetchargesField;
        }
        set {
            this.provisionspourrisquesetchargesField = value;
        }
    }
    
    [XmlElement("dettes-et-comptes-de-regularisation")]
    public dettesetcomptesderegularisation dettesetcomptesderegularisation {
        get {
            return this.dettesetcomptesderegularisationField;
        }
        set {
            this.dettesetcomptesderegularisationField = value;
        }
    }
    
    [XmlElement("total-general")]
    public decimal totalgeneral {
        get {
            return this.totalgeneralField;
        }
        set {
            this.totalgeneralField = value;
        }
    }
    
    [XmlText()]
    public string[] Text {
        get {
            return this.textField;
        }
        set {
            this.textField = value;
        }
    }
}

[Serializable]
[GeneratedCode("xsd", "2.0.50727.1432")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot("capitaux-propres", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DebuggerStepThrough()]
[DesignerCategory("code")]
public class capitauxpropres {
    
    private decimal capitalField;
    
    private decimal primesdemissionfusiondapportField;
    
    private decimal ecartreevaluationField;
    
    private reserves reservesField;
    
    private decimal reportanouveauField;
    
    private decimal resultatlexerciceField;
    
    private decimal comptesduoudesnotairesassociesField;
    
    private decimal soustotalField;
    
    private decimal subventiondinvestissementField;
    
    private decimal provisionsreglementeesField;
    
    private decimal totalField;
    
    private string[] textField;
    
    public decimal capital {
        get {
            return this.capitalField;
        }
        set {
            this.capitalField = value;
        }
    }
    
    [XmlElement("primes-d-emission-fusion-d-apport")]
    public decimal primesdemissionfusiondapport {
        get {
            return this.primesdemissionfusiondapportField;
        }
        set {
            this.primesdemissionfusiondapportField = value;
        }
    }
    
    [XmlElement("ecart-reevaluation")]
    public decimal ecartreevaluation {
        get {
            return this.ecartreevaluationField;
        }
        set {
            this.ecartreevaluationField = value;
        }
    }
    
    public reserves reserves {
        get {
            return this.reservesField;
        }
        set {
            this.reservesField = value;
        }
    }
    
    [XmlElement("report-a-nouveau")]
    public decimal reportanouveau {
        get {
            return this.reportanouveauField;
        }
        set {
            this.reportanouveauField = value;
        }
    }
    
    [XmlElement("resultat-l-exercice")]
    public decimal resultatlexercice {
        get {
            return this.resultatlexerciceField;
        }
        set {
            this.resultatlexerciceField = value;
        }
    }
    
    [XmlElement("comptes-du-ou-des-notaires-associes")]
    public decimal comptesduoudesnotairesassocies {
        get {
            return this.comptesduoudesnotairesassociesField;
        }
        set {
            this.comptesduoudesnotairesassociesField = value;
        }
    }
    
    [XmlElement("sous-total")]
    public decimal soustotal {
        get {
            return this.soustotalField;
        }
        set {
            this.soustotalField = value;
        }
    }
    
    [XmlElement("subvention-d-investissement")]
    public decimal subventiondinvestissement {
        get {
            return this.subventiondinvestissementField;
        }
        set {
            this.subventiondinvestissementField = value;
        }
    }
    
    [XmlElement("provisions-reglementees")]
    public decimal provisionsreglementees {
        get {
            return this.provisionsreglementeesField;
        }
        set {
            this.provisionsreglementeesField = value;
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
    
    [XmlText()]
    public string[] Text {
        get {
            return this.textField;
        }
        set {
            this.textField = value;
        }
    }
}

[Serializable]
[GeneratedCode("xsd", "2.0.50727.1432")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DebuggerStepThrough()]
[DesignerCategory("code")]
public class reserves {
    
    private decimal reserveslegalesField;
    
    private decimal reservesstatutairesoucontractuellesField;
    
    private decimal autresreservesField;
    
    [XmlElement("reserves-legales")]
    public decimal reserveslegales {
        get {
            return this.reserveslegalesField;
        }
        set {
            this.reserveslegalesField = value;
        }
    }
    
    [XmlElement("reserves-statutaires-ou-contractuelles")]
    public decimal reservesstatutairesoucontractuelles {
        get {
            return this.reservesstatutairesoucontractuellesField;
        }
        set {
            this.reservesstatutairesoucontractuellesField = value;
        }
    }
    
    [XmlElement("autres-reserves")]
    public decimal autresreserves {
        get {
            return this.autresreservesField;
        }
        set {
            this.autresreservesField = value;
        }
    }
}

[Serializable]
[XmlRoot("dettes-et-comptes-de-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DesignerCategory("code")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
public class dettesetcomptesderegularisation {
    
    private dettes dettesField;
    
    private comptesderegularisation comptesderegularisationField;
    
    private decimal totalField;
    
    private string[] textField;
    
    public dettes dettes {
        get {
            return this.dettesField;
        }
        set {
            this.dettesField = value;
        }
    }
    
    [XmlElement("comptes-de-regularisation")]
    public comptesderegularisation comptesderegularisation {
        get {
            return this.comptesderegularisationField;
        }
        set {
            this.comptesderegularisationField = value;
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
    
    [XmlText()]
    public string[] Text {
        get {
            return this.textField;
        }
        set {
            this.textField = value;
        }
    }
}

[Serializable]
[XmlRoot(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
[DesignerCategory("code")]
public class dettes {
    
    private decimal empruntsetdettesaupresdesetablissementscreditField;
    
    private decimal empruntsaupresdesassociesField;
    
    private decimal empruntsetdettesfinancieresdiversField;
    
    private decimal dettesfournisseursetcomptesrattachesField;
    
    private decimal dettesfiscalesetsocialesField;
    
    private decimal dettessurimmobilisationsetcomptesrattachesField;
    
    private decimal dettesnotairesenconcoursetenparticipationField;
    
    private decimal autresdettesField;
    
    [XmlElement("emprunts-et-dettes-aupres-des-etablissements-credit")]
    public decimal empruntsetdettesaupresdesetablissementscredit {
        get {
            return this.empruntsetdettesaupresdesetablissementscreditField;
        }
        set {
            this.empruntsetdettesaupresdesetablissementscreditField = value;
        }
    }
    
    [XmlElement("emprunts-aupres-des-associes")]
    public decimal empruntsaupresdesassocies {
        get {
            return this.empruntsaupresdesassociesField;
        }
        set {
            this.empruntsaupresdesassociesField = value;
        }
    }
    
    [XmlElement("emprunts-et-dettes-financieres-divers")]
    public decimal empruntsetdettesfinancieresdivers {
        get {
            return this.empruntsetdettesfinancieresdiversField;
        }
        set {
            this.empruntsetdettesfinancieresdiversField = value;
        }
    }
    
    [XmlElement("dettes-fournisseurs-et-comptes-rattaches")]
    public decimal dettesfournisseursetcomptesrattaches {
        get {
            return this.dettesfournisseursetcomptesrattachesField;
        }
        set {
            this.dettesfournisseursetcomptesrattachesField = value;
        }
    }
    
    [XmlElement("dettes-fiscales-et-sociales")]
    public decimal dettesfiscalesetsociales {
        get {
            return this.dettesfiscalesetsocialesField;
        }
        set {
            this.dettesfiscalesetsocialesField = value;
        }
    }
    
    [XmlElement("dettes-sur-immobilisations-et-comptes-rattaches")]
    public decimal dettessurimmobilisationsetcomptesrattaches {
        get {
            return this.dettessurimmobilisationsetcomptesrattachesField;
        }
        set {
            this.dettessurimmobilisationsetcomptesrattachesField = value;
        }
    }
    
    [XmlElement("dettes-notaires-en-concours-et-en-participation")]
    public decimal dettesnotairesenconcoursetenparticipation {
        get {
            return this.dettesnotairesenconcoursetenparticipationField;
        }
        set {
            this.dettesnotairesenconcoursetenparticipationField = value;
        }
    }
    
    [XmlElement("autres-dettes")]
    public decimal autresdettes {
        get {
            return this.autresdettesField;
        }
        set {
            this.autresdettesField = value;
        }
    }
}

[Serializable]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot("comptes-de-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
[DesignerCategory("code")]
public class comptesderegularisation {
    
    private decimal produitsconstatesdavanceField;
    
    [XmlElement("produits-constates-d-avance")]
    public decimal produitsconstatesdavance {
        get {
            return this.produitsconstatesdavanceField;
        }
        set {
            this.produitsconstatesdavanceField = value;
        }
    }
}

[Serializable]
[XmlRoot("resultat-professionnel", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DebuggerStepThrough()]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DesignerCategory("code")]
public class resultatprofessionnel {
    
    private volet6 volet6Field;
    
    private volet7 volet7Field;
    
    private volet8 volet8Field;
    
    [XmlElement("volet-6")]
    public volet6 volet6 {
        get {
            return this.volet6Field;
        }
        set {
            this.volet6Field = value;
        }
    }
    
    [XmlElement("volet-7")]
    public volet7 volet7 {
        get {
            return this.volet7Field;
        }
        set {
            this.volet7Field = value;
        }
    }
    
    [XmlElement("volet-8")]
    public volet8 volet8 {
        get {
            return this.volet8Field;
        }
        set {
            this.volet8Field = value;
        }
    }
}

[Serializable]
[DesignerCategory("code")]
[DebuggerStepThrough()]
[XmlRoot("volet-6", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[GeneratedCode("xsd", "2.0.50727.1432")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
public class volet6 {
    
    private produitexploitation produitexploitationField;
    
    [XmlElement("produit-exploitation")]
    public produitexploitation produitexploitation {
        get {
            return this.produitexploitationField;
        }
        set {
            this.produitexploitationField = value;
        }
    }
}

[Serializable]
[GeneratedCode("xsd", "2.0.50727.1432")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DesignerCategory("code")]
[XmlRoot("produit-exploitation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DebuggerStepThrough()]
public class produitexploitation {
    
    private emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemiseField;
    
    private decimal variationsdesstocksencoursField;
    
    private decimal subventionsexploitationField;
    
    private decimal autresproduitsgestioncouranteField;
    
    private decimal reprisessuramortissementsetprovisionsField;
    
    private decimal transfertchargesField;
    
    private decimal totalField;
    
    [XmlElement("emoluments-et-honoraires-nets-de-remise")]
    public emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemise {
        get {
            return this.emolumentsethonorairesnetsderemiseField;
        }
        set {
            this.emolumentsethonorairesnetsderemiseField = value;
        }
    }
    
    [XmlElement("variations-des-stocks-en-cours")]
    public decimal variationsdesstocksencours {
        get {
            return this.variationsdesstocksencoursField;
        }
        set {
            this.variationsdesstocksencoursField = value;
        }
    }
    
    [XmlElement("subventions-exploitation")]
    public decimal subventionsexploitation {
        get {
            return this.subventionsexploitationField;
        }
        set {
            this.subventionsexploitationField = value;
        }
    }
    
    [XmlElement("autres-produits-gestion-courante")]
    public decimal autresproduitsgestioncourante {
        get {
            return this.autresproduitsgestioncouranteField;
        }
        set {
            this.autresproduitsgestioncouranteField = value;
        }
    }
    
    [XmlElement("reprises-sur-amortissements-et-provisions")]
    public decimal reprisessuramortissementsetprovisions {
        get {
            return this.reprisessuramortissementsetprovisionsField;
        }
        set {
            this.reprisessuramortissementsetprovisionsField = value;
        }
    }
    
    [XmlElement("transfert-charges")]
    public decimal transfertcharges {
        get {
            return this.transfertchargesField;
        }
        set {
            this.transfertchargesField = value;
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

[Serializable]
[XmlRoot("emoluments-et-honoraires-nets-de-remise", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[DebuggerStepThrough()]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DesignerCategory("code")]
public class emolumentsethonorairesnetsderemise {
    
    private decimal emolumentsfixesactesField;
    
    private decimal emolumentsfixesformalitesField;
    
    private decimal emolumentsproportionnelsField;
    
    private decimal honorairesField;
    
    private decimal emolumentsacquisdesconfreresField;
    
    private decimal produitsdesactivitesannexesField;
    
    private decimal emolumentsaquisauxconfreresouhonorairesretrocedesField;
    
    private decimal remisesemolumentsethonorairesauxprochesparentsetcollaborateursField;
    
    private decimal autresremisesemolumentsethonorairesauxclientsField;
    
    private decimal totalField;
    
    [XmlElement("emoluments-fixes-actes")]
    public decimal emolumentsfixesactes {
        get {
            return this.emolumentsfixesactesField;
        }
        set {
            this.emolumentsfixesactesField = value;
        }
    }
    
    [XmlElement("emoluments-fixes-formalites")]
    public decimal emolumentsfixesformalites {
        get {
            return this.emolumentsfixesformalitesField;
        }
        set {
            this.emolumentsfixesformalitesField = value;
        }
    }
    
    [XmlElement("emoluments-proportionnels")]
    public decimal emolumentsproportionnels {
        get {
            return this.emolumentsproportionnelsField;
        }
        set {
            this.emolumentsproportionnelsField = value;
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
    
    [XmlElement("emoluments-acquis-des-confreres")]
    public decimal emolumentsacquisdesconfreres {
        get {
            return this.emolumentsacquisdesconfreresField;
        }
        set {
            this.emolumentsacquisdesconfreresField = value;
        }
    }
    
    [XmlElement("produits-des-activites-annexes")]
    public decimal produitsdesactivitesannexes {
        get {
            return this.produitsdesactivitesannexesField;
        }
        set {
            this.produitsdesactivitesannexesField = value;
        }
    }
    
    [XmlElement("emoluments-aquis-aux-confreres-ou-honoraires-retrocedes")]
    public decimal emolumentsaquisauxconfreresouhonorairesretrocedes {
        get {
            return this.emolumentsaquisauxconfreresouhonorairesretrocedesField;
        }
        set {
            this.emolumentsaquisauxconfreresouhonorairesretrocedesField = value;
        }
    }
    
    [XmlElement("remises-emoluments-et-honoraires-aux-proches-parents-et-collaborateurs")]
    public decimal remisesemolumentsethonorairesauxprochesparentsetcollaborateurs {
        get {
            return this.remisesemolumentsethonorairesauxprochesparentsetcollaborateursField;
        }
        set {
            this.remisesemolumentsethonorairesauxprochesparentsetcollaborateursField = value;
        }
    }
    
    [XmlElement("autres-remises-emoluments-et-honoraires-aux-clients")]
    public decimal autresremisesemolumentsethonorairesauxclients {
        get {
            return this.autresremisesemolumentsethonorairesauxclientsField;
        }
        set {
            this.autresremisesemolumentsethonorairesauxclientsField = value;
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

[Serializable]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot("volet-7", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
[DesignerCategory("code")]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DebuggerStepThrough()]
public class volet7 {
    
    private chargesdexploitation chargesdexploitationField;
    
    private decimal resultatdexploitationField;
    
    [XmlElement("charges-d-exploitation")]
    public chargesdexploitation chargesdexploitation {
        get {
            return this.chargesdexploitationField;
        }
        set {
            this.chargesdexploitationField = value;
        }
    }
    
    [XmlElement("resultat-d-exploitation")]
    public decimal resultatdexploitation {
        get {
            return this.resultatdexploitationField;
        }
        set {
            this.resultatdexploitationField = value;
        }
    }
}

[Serializable]
[DebuggerStepThrough()]
[GeneratedCode("xsd", "2.0.50727.1432")]
[DesignerCategory("code")]
[XmlType(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
[XmlRoot("charges-d-exploitation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
public class chargesdexploitation {
    
    private achatsetservicesexterieurs achatsetservicesexterieursField;
    
    private impotsettaxes impotsettaxesField;
    
    private remunerations remunerationsField;
    
    private decimal autreschargesdexploitationField;
    
    private decimal dotationsauxamortissementsetauxprovisionsField;
    
    private decimal totalField;
    
    [XmlElement("achats-et-services-exterieurs")]
    public achatsetservicesexterieurs achatsetservicesexterieurs {
        get {
            return this.achatsetservicesexterieursField;
        }
        set {
            this.achatsetservicesexterieursField = value;
        }
    }
    
    [XmlElement("impots-et-taxes")]
    public impotsettaxes impotsettaxes {
        get {
            return this.impotsettaxesField;
        }
        set {
            this.impotsettaxesField = value;
        }
    }
    
    public remunerations remunerations {
        get {
            return this.remunerationsField;
        }
        set {
            this.remunerationsField = value;
        }
    }
    
    [XmlElement("autres-charges-d-exploitation")]
    public decimal autreschargesdexploitation {
        get {
            return this.autreschargesdexploitationField;
        }
        set {
            this.autreschargesdexploitationField = value;
        }
    }
    
    [XmlElement("dotations-aux-amortissements-et-aux-provisions")]
    public decimal dotationsauxamortissementsetauxprovisions {
        get {
            return this.dotationsauxamortissementsetauxprovisionsField;
        }
        set {
            this.dotationsauxamortissementsetauxprovisionsField = value;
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
