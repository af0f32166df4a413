// Transfer-request ("demande de virement") interop types of the XML namespace interoperabilite.real.not/FR/2007,
// written from their users (CMain.AOSave120AndVrtDem2Txt.cs execVRTDEM2TXT, CMain.VrtDem2Xml2007And2008.cs execVRTDEM2XML2007, CMain.VrtDem2009ErrRefTypeAndRefClot.cs execREFTYPE2007_TO_INI)
// in the form of erreur_Type (Password201906.cs): public fields, XmlSerializer attributes.
// Demande_Virement is the older (2005) request, read by execVRTDEM2TXT after the 2007 and V3 forms.
using System;
using System.Xml.Serialization;

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
[System.Xml.Serialization.XmlRootAttribute("Virement", Namespace = "interoperabilite.real.not/FR/2007", IsNullable = false)]
public class Virement
{
    public decimal montant;
    public string libelle;
    [System.Xml.Serialization.XmlElementAttribute(DataType = "date")]
    public System.DateTime date;
    public string cd_sages;
    public string nom_affaire;
    public string numero_compte;
    public string responsable;
    public string memo;
    [System.Xml.Serialization.XmlElementAttribute("destinataire")]
    public Destinataire_Type[] destinataire;
    public Affaire_Type affaire;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Destinataire_Type
{
    public string type_transaction;
    public string structure_destinataire;
    public string identifiant_destinataire;
    public decimal montant;
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool montantSpecified;
    public Iban_Type iban;
    public string libelle;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Iban_Type
{
    public string code_pays;
    public string code_controle;
    public string code_banque;
    public string code_guichet;
    public string no_compte;
    public string cle_rib;
    public string banque;
    public string agence;
    public string titulaire;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Affaire_Type
{
    public Personne_Physique_Type personne_physique;
    public Personne_Morale_Type personne_morale;
    public Adresse_Type adresse;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Personne_Physique_Type
{
    public string civilite;
    public string nom;
    [System.Xml.Serialization.XmlElementAttribute("prenom")]
    public Prenom_Etat_Civil_Type[] prenom;
}

// Shared by the 2007 and V3 persons: its parts take no namespace of their own, so that one class serves both.
public class Prenom_Etat_Civil_Type
{
    [System.Xml.Serialization.XmlAttributeAttribute(DataType = "positiveInteger")]
    public string numero;
    [System.Xml.Serialization.XmlTextAttribute()]
    public string prenom;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Personne_Morale_Type
{
    public string raison_sociale;
    public string immatriculation;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class Adresse_Type
{
    public string ligne2;
    public string ligne3;
    public string voie_numero;
    public string voie_extension;
    public Enum_Type_Voies voie_type;
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool voie_typeSpecified;
    public string voie;
    public string lieu_dit;
    public string code_postal;
    public string localite;
    public string libelle_pays;
}

// Street types; the codes of the embedded voie.xml (type_voie) are these names.
public enum Enum_Type_Voies
{
    ALL, AV, BD, CAR, CHE, CHS, CITE, COR, CRS, DOM, DSC, ECA, ESP, FG, GR, HAM, HLE, IMP, LD, LOT, MAR, MTE,
    PAS, PL, PLN, PLT, PRO, PRV, QUA, QUAI, RES, RLE, ROC, RPT, RTE, RUE, SEN, SQ, TPL, TRA, VLA, VLGE,
}

[System.Xml.Serialization.XmlRootAttribute("Demande_Virement", IsNullable = false)]
public class Demande_Virement
{
    public decimal montant;
    public string libelle;
    [System.Xml.Serialization.XmlElementAttribute(DataType = "date")]
    public System.DateTime date;
    public string cd_sages;
    public string nom_affaire;
    public string numero_compte;
    public string Reponsable;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
[System.Xml.Serialization.XmlRootAttribute("references", Namespace = "interoperabilite.real.not/FR/2007", IsNullable = false)]
public class references_Type
{
    [System.Xml.Serialization.XmlElementAttribute("structure_destinatrice")]
    public structure_destinatrice_Type[] structure_destinatrice;
    [System.Xml.Serialization.XmlElementAttribute("type_transaction")]
    public type_transaction_Type[] type_transaction;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class structure_destinatrice_Type
{
    [System.Xml.Serialization.XmlTextAttribute()]
    public string Value;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/2007")]
public class type_transaction_Type
{
    [System.Xml.Serialization.XmlAttributeAttribute()]
    public string file_prefix;
    [System.Xml.Serialization.XmlAttributeAttribute()]
    public string libelle;
}
