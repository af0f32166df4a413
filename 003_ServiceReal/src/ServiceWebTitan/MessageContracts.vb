' Defines the SOAP message shapes for the ServiceWebTitan service, each class joining one tENTETE
' header to exactly one body element, which WCF reads and writes through the MessageContract,
' MessageHeader and MessageBodyMember attributes. Most operations come as a Request class and a
' Response class with the same prefix, and oAvisReception stands alone. The request bodies are
' VIREMENT, DEM, CLOTURE or OUVERTURE. The response bodies are AVOPERE, MSG or EXTRAIT. Every
' class uses the same header type, so header data is built and read the same way for every
' message.
Option Strict On
Option Explicit On


Namespace ServiceWebTitan
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oValidationVirementRequest
        
        ''' <summary>
        ''' The header element takes the field's name, ENTETE, and the namespace given here, so
        ''' renaming the field or editing the namespace string changes the XML on the wire, not just
        ''' the code.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Because IsWrapped is False and no Name is given, this field is written directly as the
        ''' only child of the SOAP body, with no operation wrapper element, and is named VIREMENT;
        ''' Order 0 matters only if more body members are added.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT
        
        ''' <summary>
        ''' Leaves ENTETE and VIREMENT as Nothing; the caller sets the public fields afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both arguments exactly as passed, with no validation: a Nothing argument is kept
        ''' as Nothing and nothing is derived or defaulted.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT)
            MyBase.New
            ' Me. is required here: Visual Basic is case-insensitive, so without it ENTETE =
            ' ENTETE would assign the parameter to itself and the field would stay Nothing.
            Me.ENTETE = ENTETE
            Me.VIREMENT = VIREMENT
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oValidationVirementResponse
        
        ''' <summary>
        ''' Responses use the same tENTETE header type as requests, so the header the service
        ''' returns is read through the same members the caller filled in when sending.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' AVOPERE is the body type of seven response classes in this file, so any change to
        ''' tAVOPERE changes how all of those replies are read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        ''' <summary>
        ''' The class-level DebuggerStepThrough attribute makes the debugger step over this
        ''' constructor rather than into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns header then body, like every two-argument constructor in this file.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oValidationVirementMultiRequest
        
        ''' <summary>
        ''' Holds the same header and body members as oValidationVirementRequest, so the two
        ''' messages produce the same XML shape; only the .NET type tells them apart.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' A single tVIREMENT, not an array or list: the message body carries one VIREMENT element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT
        
        ''' <summary>
        ''' Parameterless form, for code that fills the fields one at a time.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Mirrors the oValidationVirementRequest constructor, so the same arguments can build
        ''' either message.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.VIREMENT = VIREMENT
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oValidationVirementMultiResponse
        
        ''' <summary>
        ''' Same header element as every other class in this file.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Same AVOPERE body as oValidationVirementResponse, so one routine that reads a tAVOPERE
        ''' can handle either reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' No check is made that either argument is set.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oHabilitationRequest
        
        ''' <summary>
        ''' Header placement comes from MessageHeaderAttribute, which puts the field in the SOAP
        ''' header, not the body.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' DEM is the body of five request classes here: oHabilitationRequest,
        ''' oExtraitCompteRequest, oAvisOpereRequest, oEtatClotAffaireRequest and
        ''' oEtatOuvertureCompteRequest. They differ only in the response type each is paired with.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public DEM As ServiceReal.ServiceWebTitan.tDEM
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A Nothing DEM is stored as Nothing; callers check before sending if the body is needed.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.DEM = DEM
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oHabilitationResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' MSG is this reply's body and also the body of oAvisReception; they are the only two
        ''' classes here that carry tMSG.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public MSG As ServiceReal.ServiceWebTitan.tMSG
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Plain assignment in header-then-body order.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal MSG As ServiceReal.ServiceWebTitan.tMSG)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.MSG = MSG
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oClotureAffaireRequest
        
        ''' <summary>
        ''' Because the class is Partial, members can be added to it in another declaration without
        ''' editing this one.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' CLOTURE appears in no other class here; oClotureAffaireRequest is the only message that
        ''' carries a tCLOTURE.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public CLOTURE As ServiceReal.ServiceWebTitan.tCLOTURE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both fields are public, so they can still be replaced after construction; the
        ''' constructor is only a shortcut.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal CLOTURE As ServiceReal.ServiceWebTitan.tCLOTURE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.CLOTURE = CLOTURE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oClotureAffaireResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' The reply carries AVOPERE, like the transfer-validation replies.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same shape as the other AVOPERE response constructors.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oExtraitCompteRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Same DEM body as oHabilitationRequest; only the paired response differs, and here that
        ''' response returns an EXTRAIT.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public DEM As ServiceReal.ServiceWebTitan.tDEM
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the header and the DEM as passed.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.DEM = DEM
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oExtraitCompteResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' EXTRAIT appears only in this response; every other response type here carries AVOPERE or
        ''' MSG, so it is read through different code from those replies.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public EXTRAIT As ServiceReal.ServiceWebTitan.tEXTRAIT
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same assignment pattern; EXTRAIT is whatever the caller or deserializer gives.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal EXTRAIT As ServiceReal.ServiceWebTitan.tEXTRAIT)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.EXTRAIT = EXTRAIT
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oAvisOpereRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' DEM again: the request body type is shared, so the operation is known from the message
        ''' type, not the body's type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public DEM As ServiceReal.ServiceWebTitan.tDEM
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Plain assignment; nothing is derived.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.DEM = DEM
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oAvisOpereResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Answer body, a tAVOPERE like most responses in this file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oEtatClotAffaireRequest
        
        ''' <summary>
        ''' The header is written outside the body, so its order relative to DEM is fixed by the
        ''' SOAP envelope, not by Order.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' DEM body; the same type as the other DEM requests.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public DEM As ServiceReal.ServiceWebTitan.tDEM
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores both values unchecked.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.DEM = DEM
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oEtatClotAffaireResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' AVOPERE is the body here as well, so this reply is read the same way as
        ''' oClotureAffaireResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Header, then body, as in the other constructors.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oEtatOuvertureCompteRequest
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' DEM body, the fifth and last request here that uses tDEM.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public DEM As ServiceReal.ServiceWebTitan.tDEM
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Like the other DEM request constructors, it takes header and request and keeps them as
        ''' given.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.DEM = DEM
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oEtatOuvertureCompteResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Another AVOPERE reply, the same body type as oOuvertureCompteResponse below.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oOuvertureCompteRequest
        
        ''' <summary>
        ''' EditorBrowsable Advanced on the class keeps these types out of the default IntelliSense
        ''' lists, though they stay public and usable.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' OUVERTURE is used by this class only; the matching response returns an AVOPERE, not an
        ''' OUVERTURE.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public OUVERTURE As ServiceReal.ServiceWebTitan.tOUVERTURE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the header first, then OUVERTURE.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal OUVERTURE As ServiceReal.ServiceWebTitan.tOUVERTURE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.OUVERTURE = OUVERTURE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oOuvertureCompteResponse
        
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' The reply to oOuvertureCompteRequest; the seventh class with an AVOPERE body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same AVOPERE constructor shape as the other responses.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal AVOPERE As ServiceReal.ServiceWebTitan.tAVOPERE)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.AVOPERE = AVOPERE
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class oAvisReception
        
        ''' <summary>
        ''' Has no Request or Response counterpart in this file; like every class here it still
        ''' carries the shared ENTETE header.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
        Public ENTETE As ServiceReal.ServiceWebTitan.tENTETE
        
        ''' <summary>
        ''' Its body is a tMSG, the same element as oHabilitationResponse, so the two produce the
        ''' same XML shape under different type names.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr", Order:=0)>  _
        Public MSG As ServiceReal.ServiceWebTitan.tMSG
        
        ''' <summary>
        ''' Leaves both members Nothing until they are set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores header and MSG as given; a Nothing MSG stays Nothing.
        ''' </summary>
        Public Sub New(ByVal ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal MSG As ServiceReal.ServiceWebTitan.tMSG)
            MyBase.New
            Me.ENTETE = ENTETE
            Me.MSG = MSG
        End Sub
    End Class
    
End Namespace
