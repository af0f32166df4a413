
''' <summary>
''' Declares enums that XmlSerializer maps to and from XML text in two XML namespaces. Members
''' serialize under their own names unless XmlEnumAttribute sets the text. Facturerectificative is
''' written as "Facture rectificative", with a space, and the ItemN members are written as their
''' digits while holding integers set by position, so tREFVIRTTYPE.Item1 = 0. Several enums repeat
''' EDI_Notarial_2017 member sets with fewer members: tDEMINFODEMIDDEM stops at Item60,
''' tMSGINFOMSGTYPEMSG lacks RET and tREFCLOTETAT lacks BA, so XML carrying a missing value fails to
''' deserialize into them. tETAT and tTYPE here are separate types from the same-named ones in that
''' namespace.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Facture_Dematerialisee_TypeLibellefacture
    
    '''<remarks/>
    Facture
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("Facture rectificative")>  _
    Facturerectificative
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Facture_Dematerialisee_TypeTypereponsech
    
    '''<remarks/>
    FT
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Ref_Depot_TypeCode
    
    '''<remarks/>
    D
    
    '''<remarks/>
    U
    
    '''<remarks/>
    F
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Ref_Enliassement_TypeLettreenliassement
    
    '''<remarks/>
    V
    
    '''<remarks/>
    P
    
    '''<remarks/>
    D
    
    '''<remarks/>
    J
    
    '''<remarks/>
    R
    
    '''<remarks/>
    S
    
    '''<remarks/>
    U
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Coordonnees_Usager_TypeTypeusager
    
    '''<remarks/>
    Maître
    
    '''<remarks/>
    SCP
    
    '''<remarks/>
    AUT
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009")>  _
Public Enum Enum_Lettre_Enliassement2009FD
    
    '''<remarks/>
    P
    
    '''<remarks/>
    R
    
    '''<remarks/>
    S
    
    '''<remarks/>
    D
    
    '''<remarks/>
    V
    
    '''<remarks/>
    J
    
    '''<remarks/>
    U
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tETAT
    
    '''<remarks/>
    OK
    
    '''<remarks/>
    KO
    
    '''<remarks/>
    BA
    
    '''<remarks/>
    AT
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tDEMCLEDEMTYPECLEDEM
    
    '''<remarks/>
    [Date]
    
    '''<remarks/>
    Compte
    
    '''<remarks/>
    Devise
    
    '''<remarks/>
    RefVirement
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tTYPE
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1")>  _
    Item1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("2")>  _
    Item2
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("3")>  _
    Item3
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("4")>  _
    Item4
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("5")>  _
    Item5
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("6")>  _
    Item6
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("7")>  _
    Item7
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("8")>  _
    Item8
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("9")>  _
    Item9
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("10")>  _
    Item10
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("11")>  _
    Item11
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("12")>  _
    Item12
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tMSGINFOMSGTYPEMSG
    
    '''<remarks/>
    ERR
    
    '''<remarks/>
    ARV
    
    '''<remarks/>
    HAB
    
    '''<remarks/>
    AO
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tMSGCLEMSGTYPECLEMSG
    
    '''<remarks/>
    [Integer]
    
    '''<remarks/>
    Alphanumerique
    
    '''<remarks/>
    Complexe
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tREFVIRTETAT
    
    '''<remarks/>
    OK
    
    '''<remarks/>
    KO
    
    '''<remarks/>
    BA
    
    '''<remarks/>
    AT
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tDEMINFODEMIDDEM
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("10")>  _
    Item10
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("30")>  _
    Item30
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("50")>  _
    Item50
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("60")>  _
    Item60
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tREFCLOTETAT
    
    '''<remarks/>
    OK
    
    '''<remarks/>
    KO
    
    '''<remarks/>
    AT
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tEXTRAITLIGNESENS
    
    '''<remarks/>
    D
    
    '''<remarks/>
    C
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tDEMINFODEMTYPEDEM
    
    '''<remarks/>
    HAB
    
    '''<remarks/>
    AO
    
    '''<remarks/>
    ECP
    
    '''<remarks/>
    EC
End Enum

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
Public Enum tREFVIRTTYPE
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1")>  _
    Item1
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("2")>  _
    Item2
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("3")>  _
    Item3
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("4")>  _
    Item4
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("5")>  _
    Item5
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("6")>  _
    Item6
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("7")>  _
    Item7
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("8")>  _
    Item8
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("9")>  _
    Item9
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("10")>  _
    Item10
    
    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("11")>  _
    Item11
End Enum
