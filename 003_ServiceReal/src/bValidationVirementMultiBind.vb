' Client proxy for the ValidationVirementMulti SOAP action. It sends the same tVIREMENT type as
' bValidationVirementBind and reads back a tAVOPERE, either blocking or through the Begin and End
' pair. The constructor sets the optional local proxy, a 200-second timeout and its own configured
' endpoint. ENTETE is InOut. It is serialized into each request and replaced by the response
' header, so its value after a call reflects the service's reply.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bValidationVirementMultiBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bValidationVirementMultiBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This header field is read when a call starts and rewritten when the reply is processed.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        Me.Timeout = 200000
        ' This proxy has its own configuration key, so it can target a different address from the
        ' single-transfer proxy.
        Me.Url = GetConfig("bValidationVirementMultiBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirementMulti", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oValidationVirementMulti(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal VIREMENT As tVIREMENT) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
        ' Only the SOAP action and method name differ from oValidationVirement. The body is the
        ' same tVIREMENT element and the reply is AVOPERE.
        Dim results() As Object = Me.Invoke("oValidationVirementMulti", New Object() {VIREMENT})
        Return CType(results(0),tAVOPERE)
    End Function
    
    Public Function BeginoValidationVirementMulti(ByVal VIREMENT As tVIREMENT, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Begins the call asynchronously. The caller must keep the returned IAsyncResult for
        ' EndoValidationVirementMulti.
        Return Me.BeginInvoke("oValidationVirementMulti", New Object() {VIREMENT}, callback, asyncState)
    End Function
    
    Public Function EndoValidationVirementMulti(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Blocks until the reply arrives, rethrows any fault, and returns the tAVOPERE.
        Return CType(results(0),tAVOPERE)
    End Function
End Class
