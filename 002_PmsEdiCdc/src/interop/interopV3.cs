// Transfer-request ("demande de virement") interop types of the XML namespace interoperabilite.real.not/FR/V3
// (request versions V3 and V4), written from their users (CMain.AOSave120AndVrtDem2Txt.cs execVRTDEM2TXT, CMain.VrtDem2Xml2007And2008.cs execVRTDEM2XML2008,
// CMain.VrtDem2009ErrRefTypeAndRefClot.cs execVRTDEM2XML2009, execVRTDEMERR2XML2008/2009, execREFTYPE2008_TO_INI/2009_TO_INI)
// in the form of erreur_Type (Password201906.cs): public fields, XmlSerializer attributes.
// Prenom_Etat_Civil_Type and Enum_Type_Voies are shared with the 2007 types (interop2007.cs).
using System;
using System.Xml.Serialization;

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
[System.Xml.Serialization.XmlRootAttribute("Virement", Namespace = "interoperabilite.real.not/FR/V3", IsNullable = false)]
public class Virement_TypeV3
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
    public Destinataire_TypeV3[] destinataire;
    public Affaire_TypeV3 affaire;
    [System.Xml.Serialization.XmlAttributeAttribute()]
    public string numero_version;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Destinataire_TypeV3
{
    public string type_transaction;
    public string structure_destinataire;
    public string identifiant_destinataire;
    public decimal montant;
    [System.Xml.Serialization.XmlIgnoreAttribute()]
    public bool montantSpecified;
    public compte_TypeV3 compte;
    public string libelle;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class compte_TypeV3
{
    public Iban_TypeV3 IBAN;
    public RIB_TypeV3 RIB;
    public string banque;
    public string agence;
    public string titulaire;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Iban_TypeV3
{
    public string code_pays;
    public string code_controle;
    public string code_BBAN;
    public string codeBIC;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class RIB_TypeV3
{
    public string code_pays;
    public string code_controle;
    public string code_banque;
    public string code_guichet;
    public string no_compte;
    public string cle_rib;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Affaire_TypeV3
{
    public Personne_Physique_TypeV3 personne_physique;
    public Personne_Morale_TypeV3 personne_morale;
    public Adresse_TypeV3 adresse;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Personne_Physique_TypeV3
{
    public string civilite;
    public string nom;
    [System.Xml.Serialization.XmlElementAttribute("prenom")]
    public Prenom_Etat_Civil_Type[] prenom;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Personne_Morale_TypeV3
{
    public string raison_sociale;
    public string immatriculation;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class Adresse_TypeV3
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
    public string code_iso_pays;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
[System.Xml.Serialization.XmlRootAttribute("Erreur", Namespace = "interoperabilite.real.not/FR/V3", IsNullable = false)]
public class erreur_TypeV3
{
    [System.Xml.Serialization.XmlAttributeAttribute(DataType = "nonNegativeInteger")]
    public string code;
    [System.Xml.Serialization.XmlTextAttribute()]
    public string Value;
}

// Reference lists of version V3 (interop_refs_V3.xml).
[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
[System.Xml.Serialization.XmlRootAttribute("references", Namespace = "interoperabilite.real.not/FR/V3", IsNullable = false)]
public class references_TypeV3
{
    [System.Xml.Serialization.XmlElementAttribute("structure_destinatrice")]
    public structure_destinatrice_TypeV3[] structure_destinatrice;
    [System.Xml.Serialization.XmlElementAttribute("type_transaction")]
    public type_transaction_TypeV3[] type_transaction;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class structure_destinatrice_TypeV3
{
    [System.Xml.Serialization.XmlTextAttribute()]
    public string Value;
}

[System.Xml.Serialization.XmlTypeAttribute(Namespace = "interoperabilite.real.not/FR/V3")]
public class type_transaction_TypeV3
{
    [System.Xml.Serialization.XmlAttributeAttribute()]
    public string file_prefix;
    [System.Xml.Serialization.XmlAttributeAttribute()]
    public string libelle;
}

// Reference lists of version V4 (interop_refs_V4.xml): the structures are plain values.
[System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace = "interoperabilite.real.not/FR/V3")]
[System.Xml.Serialization.XmlRootAttribute("references", Namespace = "interoperabilite.real.not/FR/V3", IsNullable = false)]
public class references
{
    [System.Xml.Serialization.XmlElementAttribute("structure_destinatrice")]
    public string[] structure_destinatrice;
    [System.Xml.Serialization.XmlElementAttribute("type_transaction")]
    public type_transaction_TypeV3[] type_transaction;
}
