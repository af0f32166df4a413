' Client proxy that sends a tDEM to the Habilitation SOAP action and receives a MSG element as
' tMSG, synchronously or through BeginoHabilitation and EndoHabilitation. The constructor
' configures an optional local proxy, the endpoint from configuration, and a shorter timeout than
' the other proxies in this project. ENTETE is sent as the request header and replaced by the
' response header. Callers therefore set it before the call and can read any values the service
' returned afterwards.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bHabilitationBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bHabilitationBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This field is shared by all calls on the instance: it is written into each request and then
    ''' overwritten from the reply.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        ' The timeout is 30000 milliseconds, which is 30 seconds. The sibling proxies use 200
        ' seconds, so this call gives up much sooner.
        Me.Timeout = 30000
        Me.Url = GetConfig("bHabilitationBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#Habilitation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oHabilitation(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("MSG", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tMSG
        ' The reply is a MSG element, not AVOPERE, so results(0) is cast to tMSG.
        Dim results() As Object = Me.Invoke("oHabilitation", New Object() {DEM})
        Return CType(results(0),tMSG)
    End Function
    
    Public Function BeginoHabilitation(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The asynchronous form sends the same DEM and header. The result is only available
        ' through EndoHabilitation.
        Return Me.BeginInvoke("oHabilitation", New Object() {DEM}, callback, asyncState)
    End Function
    
    Public Function EndoHabilitation(ByVal asyncResult As System.IAsyncResult) As tMSG
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Waits for the call if it is still running, rethrows any fault, and returns the tMSG.
        Return CType(results(0),tMSG)
    End Function
End Class
