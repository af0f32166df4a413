' Client proxy that sends a tCLOTURE as the bare SOAP body and receives an AVOPERE element as
' tAVOPERE, either synchronously or through the Begin and End pair. The constructor applies the
' optional local proxy, a 200-second timeout and the endpoint read from configuration. ENTETE
' travels in both directions. Whatever the service returns in its header overwrites the value the
' caller set, so the next call on the same instance sends the returned header.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bClotureAffaireBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bClotureAffaireBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Whatever this field holds when a call starts is serialized as the request header. After the
    ''' reply, the field holds the response header.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        Me.Timeout = 200000
        ' The configuration key must match the class name exactly, or the lookup finds the wrong
        ' endpoint.
        Me.Url = GetConfig("bClotureAffaireBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ClotureAffaire", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oClotureAffaire(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal CLOTURE As tCLOTURE) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
        ' With the bare parameter style, CLOTURE itself is the body element and is not wrapped in
        ' an operation element. Element 0 of results is the unwrapped return value.
        Dim results() As Object = Me.Invoke("oClotureAffaire", New Object() {CLOTURE})
        Return CType(results(0),tAVOPERE)
    End Function
    
    Public Function BeginoClotureAffaire(ByVal CLOTURE As tCLOTURE, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts the call without blocking. The callback runs when the call ends, and asyncState
        ' comes back through the IAsyncResult.
        Return Me.BeginInvoke("oClotureAffaire", New Object() {CLOTURE}, callback, asyncState)
    End Function
    
    Public Function EndoClotureAffaire(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Ends the call begun by BeginoClotureAffaire and casts its single result, as the
        ' synchronous method does.
        Return CType(results(0),tAVOPERE)
    End Function
End Class
