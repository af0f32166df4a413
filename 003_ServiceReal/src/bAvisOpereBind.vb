' Client proxy that sends one tDEM as a document-literal SOAP body and reads back a tAVOPERE,
' either blocking through oAvisOpere or split over BeginoAvisOpere and EndoAvisOpere. The
' constructor must run first: it applies the optional local proxy, the timeout and the configured
' endpoint. The public ENTETE field is state shared by every call on the instance. It is written
' as the request header and replaced by the header the reply carries, so callers fill it before a
' call and read it afterwards.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="bAvisOpereBind", [Namespace]:="webservices.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFVIRTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTVALID())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tREFCLOTCODECLEEXT())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tMSGCLEMSG())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tDEMCLEDEM())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tLIB())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tEXTRAITLIGNE())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(tVIREMENTDEST()))>  _
Public Class bAvisOpereBind
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' The SoapHeader attribute below refers to this field by its name, so renaming it breaks that
    ''' link.
    ''' </summary>
    Public ENTETE As tENTETE
    
    Public Sub New()
        MyBase.New
        Dim acces As Boolean = ModTools.UtiliseProxyLocal
        If acces = True Then
            MyBase.Proxy = ModTools.GetProxyLocal
        End If
        ' Timeout is in milliseconds, so 200000 lets a call run for 200 seconds before it is
        ' abandoned.
        Me.Timeout = 200000
        ' The endpoint is read from configuration under a key equal to the class name.
        Me.Url = GetConfig("bAvisOpereBind")
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisOpere", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Overloads Function oAvisOpere(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
        ' The string must equal this method's name, because the framework finds the SOAP action
        ' and header settings through that method. Element 0 of the results holds the deserialized
        ' AVOPERE element.
        Dim results() As Object = Me.Invoke("oAvisOpere", New Object() {DEM})
        Return CType(results(0),tAVOPERE)
    End Function
    
    Public Function BeginoAvisOpere(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("oAvisOpere", New Object() {DEM}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Needs the IAsyncResult returned by BeginoAvisOpere. A fault from the call is raised here,
    ''' not in the Begin method.
    ''' </summary>
    Public Function EndoAvisOpere(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),tAVOPERE)
    End Function
End Class
