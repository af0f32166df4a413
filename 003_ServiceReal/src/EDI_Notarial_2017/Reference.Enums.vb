' Declares the closed value sets that XmlSerializer reads and writes as element or attribute text
' in one XML namespace, and the delegate types for events raised when each asynchronous service
' call completes. Each enum maps XML text to a member by the member's name, or, for tIDDEM and
' tTYPE, by the string in XmlEnumAttribute. Each delegate pairs a call with its own
' completion-args type, except oAvisReceptionCompletedEventHandler, which takes plain
' AsyncCompletedEventArgs and so carries no result. tETAT and tTYPE also exist in Reference1.vb
' outside this namespace. They are distinct CLR types, so a value moves between them only by
' converting its name or XML text.
Namespace EDI_Notarial_2017
    
    ''' <summary>
    ''' Each member is written as its own name, so VERIFIBAN becomes the text VERIFIBAN, and XML
    ''' holding any other string makes XmlSerializer throw while deserializing. Members take integer
    ''' values by position (HAB=0 through OC=5). Reordering or inserting members therefore changes
    ''' stored integers but not the XML, while renaming a member changes the XML. The same holds for
    ''' every enum in this file. In tIDDEM and tTYPE the XML text comes from XmlEnumAttribute
    ''' instead, so tIDDEM.Item30 is written as "30" but holds integer 1, and CType(30, tIDDEM) does
    ''' not give Item30.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tTYPEDEM
        
        '''<remarks/>
        HAB
        
        '''<remarks/>
        VERIFIBAN
        
        '''<remarks/>
        AO
        
        '''<remarks/>
        ECP
        
        '''<remarks/>
        EC
        
        '''<remarks/>
        OC
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tTYPECLEMSG
        
        '''<remarks/>
        [Integer]
        
        '''<remarks/>
        Alphanumerique
        
        '''<remarks/>
        Complexe
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tTYPECLEDEM
        
        '''<remarks/>
        [Date]
        
        '''<remarks/>
        Compte
        
        '''<remarks/>
        Devise
        
        '''<remarks/>
        RefVirement
        
        '''<remarks/>
        RefCloture
        
        '''<remarks/>
        RefOuverture
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tTYPEMSG
        
        '''<remarks/>
        ERR
        
        '''<remarks/>
        ARV
        
        '''<remarks/>
        HAB
        
        '''<remarks/>
        RET
        
        '''<remarks/>
        AO
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tIDDEM
        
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("70")>  _
        Item70
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("80")>  _
        Item80
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tSENS
        
        '''<remarks/>
        D
        
        '''<remarks/>
        C
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oHabilitationCompletedEventHandler(ByVal sender As Object, ByVal e As oHabilitationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oValidationVirementCompletedEventHandler(ByVal sender As Object, ByVal e As oValidationVirementCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oValidationVirementMultiCompletedEventHandler(ByVal sender As Object, ByVal e As oValidationVirementMultiCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oVerifIbanCompletedEventHandler(ByVal sender As Object, ByVal e As oVerifIbanCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oExtraitCompteCompletedEventHandler(ByVal sender As Object, ByVal e As oExtraitCompteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oOuvertureCompteCompletedEventHandler(ByVal sender As Object, ByVal e As oOuvertureCompteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oAvisReceptionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oAvisOpereCompletedEventHandler(ByVal sender As Object, ByVal e As oAvisOpereCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oClotureAffaireCompletedEventHandler(ByVal sender As Object, ByVal e As oClotureAffaireCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oEtatClotAffaireCompletedEventHandler(ByVal sender As Object, ByVal e As oEtatClotAffaireCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub oEtatOuvertureCompteCompletedEventHandler(ByVal sender As Object, ByVal e As oEtatOuvertureCompteCompletedEventArgs)
    
End Namespace
