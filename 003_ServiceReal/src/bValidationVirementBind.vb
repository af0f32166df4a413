' Client proxy that submits a tVIREMENT to the ValidationVirement SOAP action and returns the
' AVOPERE reply as tAVOPERE. It can be called directly or through the BeginoValidationVirement and
' EndoValidationVirement pair. The constructor must run first: it applies the optional local
' proxy, a 200-second timeout and the endpoint configured under the class name. The ENTETE header
' flows both ways. Its content is sent with the transfer and replaced by whatever header the
' service returns.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Asp


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="bValidationVirementBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bValidationVirementBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This field holds the outgoing header before the call and the incoming header after it.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        Me.Timeout = 200000
        ' The endpoint is looked up with a key equal to the class name, so each proxy can point at
        ' its own address.
        Me.Url = GetConfig("bValidationVirementBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirement", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oValidationVirement(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal VIREMENT As tVIREMENT) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
        ' The whole tVIREMENT graph, including its origin, destinations, labels and reference, is
        ' serialized as the bare body element. results(0) is the AVOPERE reply.
        Dim results() As Object = Me.Invoke("oValidationVirement", New Object() {VIREMENT})
        Return CType(results(0),tAVOPERE)
    End Function
    
    Public Function BeginoValidationVirement(ByVal VIREMENT As tVIREMENT, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same call without blocking. The callback and asyncState are passed through to
        ' the base class.
        Return Me.BeginInvoke("oValidationVirement", New Object() {VIREMENT}, callback, asyncState)
    End Function
    
    Public Function EndoValidationVirement(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Ends the pending call, rethrows any fault, and casts the single result to tAVOPERE.
        Return CType(results(0),tAVOPERE)
    End Function
End Class
