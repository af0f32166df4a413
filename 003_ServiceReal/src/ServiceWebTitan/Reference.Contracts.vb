' Defines WCF service contracts, one interface per operation, which client proxies or channels
' implement to send SOAP calls to the declared service namespace. Each operation carries the SOAP
' action named in its attribute and is serialized with XmlSerializer rather than
' DataContractSerializer. ConfigurationName is the key matched against the contract attribute of
' an endpoint in configuration. All interfaces except pAvisReception are request-reply and declare
' a typed fault named parameter. pAvisReception is one-way, so its caller gets neither a reply nor
' a fault.
Namespace ServiceWebTitan
    
    ''' <summary>
    ''' Renaming ConfigurationName breaks the lookup of any endpoint whose contract attribute reads
    ''' ServiceWebTitan.pAvisOpere, and the same holds for each interface below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pAvisOpere")>  _
    Public Interface pAvisOpere
        
        ''' <summary>
        ''' ReplyAction "*" makes WCF accept a reply with any action. SupportFaults lets
        ''' XmlSerializer read the fault detail into a parameter, which reaches the caller as
        ''' FaultException(Of parameter).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#AvisOpere", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        <System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#AvisOpere", Name:="parameter", Namespace:="faults.schema.notaire.edi.icdc.fr")>  _
        Function oAvisOpere(ByVal request As oAvisOpereRequest) As oAvisOpereResponse
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pAvisReception")>  _
    Public Interface pAvisReception
        
        ''' <summary>
        ''' With IsOneWay the call returns once the message is sent and the service's errors never
        ''' come back, which is why this is a Sub. It declares no FaultContract because WCF rejects
        ''' fault contracts on one-way operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(IsOneWay:=true, Action:="urn:#AvisReception"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub oAvisReception(ByVal request As oAvisReception)
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pClotureAffaire")>  _
    Public Interface pClotureAffaire
        
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#ClotureAffaire", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        <System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#ClotureAffaire", Name:="parameter", Namespace:="faults.schema.notaire.edi.icdc.fr")>  _
        Function oClotureAffaire(ByVal request As oClotureAffaireRequest) As oClotureAffaireResponse
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pEtatClotAffaire")>  _
    Public Interface pEtatClotAffaire
        
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#EtatClotAffaire", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        <System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#EtatClotAffaire", Name:="parameter", Namespace:="faults.schema.notaire.edi.icdc.fr")>  _
        Function oEtatClotAffaire(ByVal request As oEtatClotAffaireRequest) As oEtatClotAffaireResponse
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pEtatOuvertureCompte")>  _
    Public Interface pEtatOuvertureCompte
        
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#EtatOuvertureCompte", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        <System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#EtatOuvertureCompte", Name:="parameter", Namespace:="faults.schema.notaire.edi.icdc.fr")>  _
        Function oEtatOuvertureCompte(ByVal request As oEtatOuvertureCompteRequest) As oEtatOuvertureCompteResponse
    End Interface
    
End Namespace
