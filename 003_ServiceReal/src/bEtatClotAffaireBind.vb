' Client proxy that sends a tDEM to the EtatClotAffaire SOAP action and returns the AVOPERE reply
' as tAVOPERE, either blocking or through BeginoEtatClotAffaire followed by EndoEtatClotAffaire.
' Construction configures the transport: it sets an optional local proxy, a 200-second timeout,
' and a URL taken from configuration under the class name. The ENTETE header is an InOut field. It
' is serialized from the instance before each request and overwritten from the response, so
' concurrent calls on one instance share it.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bEtatClotAffaireBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bEtatClotAffaireBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This is the header sent with each request and refreshed from each reply. Set it before
    ''' calling.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        ' The value is in milliseconds, so 200000 equals 200 seconds.
        Me.Timeout = 200000
        Me.Url = GetConfig("bEtatClotAffaireBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#EtatClotAffaire", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oEtatClotAffaire(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
        ' The name passed to Invoke must match the method carrying the SOAP attributes. results(0)
        ' is the AVOPERE element turned back into an object.
        Dim results() As Object = Me.Invoke("oEtatClotAffaire", New Object() {DEM})
        Return CType(results(0),tAVOPERE)
    End Function
    
    Public Function BeginoEtatClotAffaire(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The request and the ENTETE header are serialized as for the synchronous call. Only the
        ' wait is deferred.
        Return Me.BeginInvoke("oEtatClotAffaire", New Object() {DEM}, callback, asyncState)
    End Function
    
    Public Function EndoEtatClotAffaire(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This must be given the IAsyncResult from BeginoEtatClotAffaire. It blocks until the
        ' reply arrives and rethrows any fault.
        Return CType(results(0),tAVOPERE)
    End Function
End Class
