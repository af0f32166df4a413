Imports System.Xml.Serialization

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009"),  _
 System.Xml.Serialization.XmlRootAttribute("facture-dematerialisee", [Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009", IsNullable:=false)>  _
Public Class Facture_Dematerialisee_2009Type
    
    <System.Xml.Serialization.XmlElementAttribute("libelle-ch")>  _
    Public libellech As String
    
    <System.Xml.Serialization.XmlElementAttribute("adresse-ch")>  _
    Public adressech As Adresse_CH_Type
    
    <System.Xml.Serialization.XmlElementAttribute("coordonnees-bancaires-ch")>  _
    Public coordonneesbancairesch As Coordonnees_Bancaires_CH_Type
    
    <System.Xml.Serialization.XmlElementAttribute("libelle-facture")>  _
    Public libellefacture As Facture_Dematerialisee_TypeLibellefacture
    
    <System.Xml.Serialization.XmlElementAttribute("date-facture", DataType:="date")>  _
    Public datefacture As Date
    
    <System.Xml.Serialization.XmlElementAttribute("coordonnees-usager")>  _
    Public coordonneesusager As Coordonnees_Usager_Type
    
    Public DOSSIER As Dossier_Type
    
    <System.Xml.Serialization.XmlElementAttribute("virement-en-provision", GetType(Virement_En_Provision_Type)),  _
     System.Xml.Serialization.XmlElementAttribute("virement-annonce", GetType(Virement_Annonce_Type)),  _
     System.Xml.Serialization.XmlElementAttribute("virement-associe", GetType(Virement_Associe_Type))>  _
    Public Items() As Object
    
    <System.Xml.Serialization.XmlElementAttribute("montant-total-liquidation")>  _
    Public montanttotalliquidation As Decimal
    
    <System.Xml.Serialization.XmlElementAttribute("montant-total-provisions")>  _
    Public montanttotalprovisions As Decimal
    
    Public solde As Decimal
    
    <System.Xml.Serialization.XmlElementAttribute("mention-cnil")>  _
    Public mentioncnil As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("type-reponse-ch")>  _
    Public typereponsech As Facture_Dematerialisee_TypeTypereponsech
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Adresse_CH_Type
    
    <System.Xml.Serialization.XmlAttributeAttribute("residence-batiment")>  _
    Public residencebatiment As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("numero-libelle")>  _
    Public numerolibelle As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("lieu-dit")>  _
    Public lieudit As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("code-postal")>  _
    Public codepostal As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public commune As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public telephone As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public fax As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public mel As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Coordonnees_Bancaires_CH_Type
    
    <System.Xml.Serialization.XmlElementAttribute("rib-bancaire")>  _
    Public ribbancaire As Rib_Bancaire_CH_Type
    
    Public iban As Iban_CH_Type
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Rib_Bancaire_CH_Type
    
    <System.Xml.Serialization.XmlElementAttribute("code-banque")>  _
    Public codebanque As String
    
    <System.Xml.Serialization.XmlElementAttribute("code-guichet")>  _
    Public codeguichet As String
    
    Public compte As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Iban_CH_Type
    
    <System.Xml.Serialization.XmlElementAttribute("zone-cpyctr")>  _
    Public zonecpyctr As String
    
    <System.Xml.Serialization.XmlElementAttribute("zone-bban")>  _
    Public zonebban As String
    
    Public bic As Bic_Type
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Bic_Type
    
    <System.Xml.Serialization.XmlElementAttribute("zone-bic")>  _
    Public zonebic As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Coordonnees_Usager_Type
    
    Public nom As String
    
    <System.Xml.Serialization.XmlElementAttribute("profession-usager")>  _
    Public professionusager As String
    
    <System.Xml.Serialization.XmlElementAttribute("type-usager")>  _
    Public typeusager As Coordonnees_Usager_TypeTypeusager
    
    <System.Xml.Serialization.XmlElementAttribute("reference-externe-usager", DataType:="nonNegativeInteger")>  _
    Public referenceexterneusager As String
    
    <System.Xml.Serialization.XmlElementAttribute("nom-redacteur")>  _
    Public nomredacteur As String
    
    <System.Xml.Serialization.XmlElementAttribute("adresse-usager")>  _
    Public adresseusager As Adresse_Usager_CH_Type
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Adresse_Usager_CH_Type
    
    <System.Xml.Serialization.XmlAttributeAttribute("residence-batiment")>  _
    Public residencebatiment As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("numero-libelle")>  _
    Public numerolibelle As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("lieu-dit")>  _
    Public lieudit As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("code-postal")>  _
    Public codepostal As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public commune As String
    
    <System.Xml.Serialization.XmlAttributeAttribute("lieu-residence")>  _
    Public lieuresidence As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public telephone As String
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public fax As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Dossier_Type
    
    <System.Xml.Serialization.XmlElementAttribute("numero-dossier")>  _
    Public numerodossier As String
    
    <System.Xml.Serialization.XmlElementAttribute("reference-dossier")>  _
    Public referencedossier As String
    
    <System.Xml.Serialization.XmlElementAttribute("intitule-dossier")>  _
    Public intituledossier As String
    
    <System.Xml.Serialization.XmlElementAttribute("prorogation")>  _
    Public prorogation() As Prorogation_2009Type
    
    <System.Xml.Serialization.XmlElementAttribute("formalite")>  _
    Public formalite() As Formalite_Type
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Prorogation_2009Type
    
    <System.Xml.Serialization.XmlElementAttribute("libelle-piece")>  _
    Public libellepiece() As String
    
    <System.Xml.Serialization.XmlElementAttribute("ref-depot")>  _
    Public refdepot As Ref_Depot_Type
    
    <System.Xml.Serialization.XmlElementAttribute("detail-liquidation")>  _
    Public detailliquidation() As Detail_Liquidation_Type1
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Ref_Depot_Type
    
    <System.Xml.Serialization.XmlElementAttribute("code-sages")>  _
    Public codesages As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public annee As String
    
    Public code As Ref_Depot_TypeCode
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public sequence As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Detail_Liquidation_Type1
    
    <System.Xml.Serialization.XmlElementAttribute("date-liquidation", DataType:="date")>  _
    Public dateliquidation As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public dateliquidationSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-salaires")>  _
    Public montantsalaires As Decimal
    
    <System.Xml.Serialization.XmlElementAttribute("majoration-salaires")>  _
    Public majorationsalaires As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public majorationsalairesSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-frais-prorogation")>  _
    Public montantfraisprorogation As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantfraisprorogationSpecified As Boolean
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Formalite_Type
    
    <System.Xml.Serialization.XmlElementAttribute("libelle-piece")>  _
    Public libellepiece() As String
    
    <System.Xml.Serialization.XmlElementAttribute("date-redaction-acte", DataType:="date")>  _
    Public dateredactionacte As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public dateredactionacteSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("ref-depot")>  _
    Public refdepot As Ref_Depot_Type
    
    <System.Xml.Serialization.XmlElementAttribute("ref-enliassement")>  _
    Public refenliassement() As Ref_Enliassement_Type
    
    <System.Xml.Serialization.XmlElementAttribute("reference-inscription-initiale")>  _
    Public referenceinscriptioninitiale As Reference_Inscription_Initiale_Type
    
    <System.Xml.Serialization.XmlElementAttribute("detail-liquidation")>  _
    Public detailliquidation() As Detail_Liquidation_Type
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Ref_Enliassement_Type
    
    <System.Xml.Serialization.XmlElementAttribute("code-sages")>  _
    Public codesages As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public annee As String
    
    <System.Xml.Serialization.XmlElementAttribute("lettre-enliassement")>  _
    Public lettreenliassement As Ref_Enliassement_TypeLettreenliassement
    
    <System.Xml.Serialization.XmlElementAttribute("numero-enliassement", DataType:="nonNegativeInteger")>  _
    Public numeroenliassement As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Reference_Inscription_Initiale_Type
    
    <System.Xml.Serialization.XmlElementAttribute("date-depot", DataType:="date")>  _
    Public datedepot As Date
    
    <System.Xml.Serialization.XmlElementAttribute("ref-type2", GetType(Ref1_Type2_2009Type)),  _
     System.Xml.Serialization.XmlElementAttribute("ref-type1", GetType(Ref1_Type1_2009Type))>  _
    Public Item As Object
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Ref1_Type2_2009Type
    
    <System.Xml.Serialization.XmlElementAttribute("code-sages")>  _
    Public codesages As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public [date] As Date
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public volume As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public numero As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Ref1_Type1_2009Type
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
    Public annee As String
    
    <System.Xml.Serialization.XmlElementAttribute("lettre-enliassement")>  _
    Public lettreenliassement As Enum_Lettre_Enliassement2009FD
    
    <System.Xml.Serialization.XmlElementAttribute("numero-enliassement", DataType:="nonNegativeInteger")>  _
    Public numeroenliassement As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Detail_Liquidation_Type
    
    <System.Xml.Serialization.XmlElementAttribute("date-liquidation", DataType:="date")>  _
    Public dateliquidation As Date
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public dateliquidationSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-hors-plus-value-et-TFCTC")>  _
    Public montanthorsplusvalueetTFCTC As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montanthorsplusvalueetTFCTCSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-plus-value")>  _
    Public montantplusvalue As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantplusvalueSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-TFCTC")>  _
    Public montantTFCTC As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantTFCTCSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-penalites-taxes")>  _
    Public montantpenalitestaxes As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantpenalitestaxesSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-penalites-plus-value")>  _
    Public montantpenalitesplusvalue As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantpenalitesplusvalueSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-penalites-TFCTC")>  _
    Public montantpenalitesTFCTC As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantpenalitesTFCTCSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute("montant-salaires")>  _
    Public montantsalaires As Decimal
    
    <System.Xml.Serialization.XmlElementAttribute("montant-frais-formalite")>  _
    Public montantfraisformalite As Decimal
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public montantfraisformaliteSpecified As Boolean
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Virement_En_Provision_Type
    
    Public numero As String
    
    <System.Xml.Serialization.XmlElementAttribute("montant-virement")>  _
    Public montantvirement As Decimal
    
    Public libelle As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public [date] As Date
    
    <System.Xml.Serialization.XmlElementAttribute("reference-externe")>  _
    Public referenceexterne As String
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Virement_Annonce_Type
    
    <System.Xml.Serialization.XmlElementAttribute("montant-virement")>  _
    Public montantvirement As Decimal
    
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Class Virement_Associe_Type
    
    Public numero As String
    
    <System.Xml.Serialization.XmlElementAttribute("montant-virement")>  _
    Public montantvirement As Decimal
    
    Public libelle As String
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public [date] As Date
    
    <System.Xml.Serialization.XmlElementAttribute("reference-externe")>  _
    Public referenceexterne As String
    
End Class
