' Declares WCF client contracts for five SOAP operations and two enumerations used by their
' message types. Each interface holds exactly one operation: the caller passes a request object
' and gets a response object back. XmlSerializer handles both message bodies and any fault detail.
' Every operation can fault with a detail of type parameter from the faults namespace. The two
' enums map fixed numeric strings in XML to members, so code must compare members rather than
' their integer values.
Namespace ServiceWebTitan

    ''' <summary>
    ''' ConfigurationName must match the contract attribute of an endpoint in the client
    ''' configuration; renaming it without updating the config leaves the client with no matching
    ''' endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pExtraitCompte")>  _
    Public Interface pExtraitCompte
        
        ''' <summary>
        ''' The request is sent with SOAP action urn:#ExtraitCompte, and ReplyAction * accepts a
        ''' reply carrying any action. A fault whose detail matches parameter surfaces as
        ''' FaultException(Of parameter), which callers can catch to read the detail.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#ExtraitCompte", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#ExtraitCompte", Name:="parameter", [Namespace]:="faults.schema.notaire.edi.icdc.fr"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function oExtraitCompte(ByVal request As oExtraitCompteRequest) As oExtraitCompteResponse
    End Interface



    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pHabilitation")>  _
    Public Interface pHabilitation

        ''' <summary>
        ''' Same shape as oExtraitCompte; only the action urn:#Habilitation and the request and
        ''' response types differ.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#Habilitation", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#Habilitation", Name:="parameter", [Namespace]:="faults.schema.notaire.edi.icdc.fr"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function oHabilitation(ByVal request As oHabilitationRequest) As oHabilitationResponse
    End Interface


    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pOuvertureCompte")>  _
    Public Interface pOuvertureCompte

        ''' <summary>
        ''' Same pattern again, sent under action urn:#OuvertureCompte.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#OuvertureCompte", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#OuvertureCompte", Name:="parameter", [Namespace]:="faults.schema.notaire.edi.icdc.fr"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function oOuvertureCompte(ByVal request As oOuvertureCompteRequest) As oOuvertureCompteResponse
    End Interface

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pValidationVirement")>  _
    Public Interface pValidationVirement

        ''' <summary>
        ''' Counterpart of oValidationVirementMulti below; the two differ only in action and message
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#ValidationVirement", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#ValidationVirement", Name:="parameter", [Namespace]:="faults.schema.notaire.edi.icdc.fr"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function oValidationVirement(ByVal request As oValidationVirementRequest) As oValidationVirementResponse
    End Interface



    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="webservices.notaire.edi.icdc.fr", ConfigurationName:="ServiceWebTitan.pValidationVirementMulti")>  _
    Public Interface pValidationVirementMulti

        ''' <summary>
        ''' Uses its own action, urn:#ValidationVirementMulti, with the same fault detail type and
        ''' serializer settings as the other four operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="urn:#ValidationVirementMulti", ReplyAction:="*"),  _
         System.ServiceModel.FaultContractAttribute(GetType(parameter), Action:="urn:#ValidationVirementMulti", Name:="parameter", [Namespace]:="faults.schema.notaire.edi.icdc.fr"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function oValidationVirementMulti(ByVal request As oValidationVirementMultiRequest) As oValidationVirementMultiResponse
    End Interface


    ''' <summary>
    ''' Members take default integer values from 0 in declaration order, so Item10 is 0 and Item70
    ''' is 4; only the XmlEnum text is exchanged. For example, Item50 serializes as "50", and
    ''' deserializing "50" yields Item50, whose integer value is 2. XML text outside the five listed
    ''' strings makes deserialization fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tIDDEM

        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10

        <System.Xml.Serialization.XmlEnumAttribute("30")>  _
        Item30

        <System.Xml.Serialization.XmlEnumAttribute("50")>  _
        Item50

        <System.Xml.Serialization.XmlEnumAttribute("60")>  _
        Item60

        <System.Xml.Serialization.XmlEnumAttribute("70")>  _
        Item70
    End Enum

    ''' <summary>
    ''' Twelve members, Item1 through Item12, again numbered from 0, so Item1 is 0, Item12 is 11,
    ''' and CInt of a member is one less than its XML text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Enum tTYPE

        <System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1

        <System.Xml.Serialization.XmlEnumAttribute("2")>  _
        Item2

        <System.Xml.Serialization.XmlEnumAttribute("3")>  _
        Item3

        <System.Xml.Serialization.XmlEnumAttribute("4")>  _
        Item4

        <System.Xml.Serialization.XmlEnumAttribute("5")>  _
        Item5

        <System.Xml.Serialization.XmlEnumAttribute("6")>  _
        Item6

        <System.Xml.Serialization.XmlEnumAttribute("7")>  _
        Item7

        <System.Xml.Serialization.XmlEnumAttribute("8")>  _
        Item8

        <System.Xml.Serialization.XmlEnumAttribute("9")>  _
        Item9

        ''' <summary>
        ''' This Item10 is a different type from tIDDEM.Item10. Converting tIDDEM.Item10 (integer 0)
        ''' to tTYPE by value gives Item1, not this member, whose integer value is 9.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("10")>  _
        Item10

        <System.Xml.Serialization.XmlEnumAttribute("11")>  _
        Item11

        <System.Xml.Serialization.XmlEnumAttribute("12")>  _
        Item12
    End Enum

End Namespace
