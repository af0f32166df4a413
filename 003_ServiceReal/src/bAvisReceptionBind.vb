' Client proxy for a one-way SOAP document call that posts a tMSG and expects no reply body,
' either through oAvisReception or through the BeginoAvisReception and EndoAvisReception pair. The
' constructor sets the proxy, a 200-second timeout and the configured endpoint before any call.
' The SoapHeader attribute here gives no direction, so it uses the default of In. As a result,
' ENTETE is only sent and is never overwritten by a response.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bAvisReceptionBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bAvisReceptionBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        ' The local proxy is applied only when ModTools reports it should be used; otherwise Proxy
        ' keeps the base class setting.
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        Me.Timeout = 200000
        Me.Url = GetConfig("bAvisReceptionBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisReception", OneWay:=true, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Sub oAvisReception(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal MSG As tMSG)
        ' Because the call is marked OneWay, Invoke returns without a reply to deserialize, so
        ' there is no result to read.
        Me.Invoke("oAvisReception", New Object() {MSG})
    End Sub
    
    Public Function BeginoAvisReception(ByVal MSG As tMSG, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("oAvisReception", New Object() {MSG}, callback, asyncState)
    End Function
    
    Public Sub EndoAvisReception(ByVal asyncResult As System.IAsyncResult)
        ' Completes the asynchronous send and returns no value. Errors raised by the send surface
        ' here.
        Me.EndInvoke(asyncResult)
    End Sub
End Class
