' Client proxy that sends a tDEM to the ExtraitCompte SOAP action and returns the EXTRAIT reply
' element as tEXTRAIT. Callers can use it synchronously or through the Begin and End pair. The
' constructor first applies the local proxy when ModTools calls for it, then sets a 200-second
' timeout and the configured endpoint. ENTETE is sent with every request and replaced by the
' header in the response. A maintainer changing the header type must keep it deriving from
' SoapHeader.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bExtraitCompteBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bExtraitCompteBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This field is bound by name to the InOut SoapHeader attribute on oExtraitCompte. It is both
    ''' the input and the output of the header exchange.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        Me.Timeout = 200000
        ' The endpoint comes from configuration under the key "bExtraitCompteBind". Changing the
        ' class name does not change this key.
        Me.Url = GetConfig("bExtraitCompteBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ExtraitCompte", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oExtraitCompte(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("EXTRAIT", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tEXTRAIT
        ' Unlike most sibling proxies, which return AVOPERE, the reply element here is EXTRAIT, so
        ' element 0 of the results is cast to tEXTRAIT.
        Dim results() As Object = Me.Invoke("oExtraitCompte", New Object() {DEM})
        Return CType(results(0),tEXTRAIT)
    End Function
    
    Public Function BeginoExtraitCompte(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the same SOAP call asynchronously. The caller must later pass the returned
        ' IAsyncResult to EndoExtraitCompte.
        Return Me.BeginInvoke("oExtraitCompte", New Object() {DEM}, callback, asyncState)
    End Function
    
    Public Function EndoExtraitCompte(ByVal asyncResult As System.IAsyncResult) As tEXTRAIT
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast here must stay in step with the return type of oExtraitCompte.
        Return CType(results(0),tEXTRAIT)
    End Function
End Class
