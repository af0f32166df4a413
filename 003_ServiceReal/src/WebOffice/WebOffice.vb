' Provides a SOAP client with two operations and the XML types they carry. One operation takes a
' CodesOfficeRequest, made of a code and a date range, and returns a CodesOffice holding several
' codes and a list of PeriodeNotaire entries. The other takes a single string and returns an
' OfficeInfo with address lines, contact fields and NotaireInfoMinimale entries. Each operation
' can be called blocking or through a Begin/End pair. The constructor may apply a local proxy,
' sets a 400-second timeout and takes its endpoint from ModUtile.GetConfig.
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace WebOffice
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="officeSOAP", [Namespace]:="http://ficen.lorroza.fr/wsdl/office/")>  _
Public Class officeService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Public Sub New()
        MyBase.New
		' When Asp.ModTools.UtiliseProxyLocal returns True, every call from this instance goes
		' through the proxy from GetProxyLocal.
		If Asp.ModTools.UtiliseProxyLocal() = True Then
			Proxy = Asp.ModTools.GetProxyLocal()
		End If
		' 400000 milliseconds, so a synchronous call waits up to 400 seconds before failing.
		Me.Timeout = 400000
		' Assigned straight to the inherited Url, with no default-credential handling.
		Me.Url = ModUtile.GetConfig("Office")
    End Sub
    
    ''' <summary>
    ''' With the Bare parameter style the request object is the body element itself, and the
    ''' CodesOfficeResponse element is read back into CodesOffice.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ficen.lorroza.fr/office/getOfficeCodesLORROZA", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function getOfficeCodesLORROZA(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/")> ByVal CodesOfficeRequest As CodesOfficeRequest) As <System.Xml.Serialization.XmlElementAttribute("CodesOfficeResponse", [Namespace]:="http://ficen.lorroza.fr/wsdl/office/")> CodesOffice
        Dim results() As Object = Me.Invoke("getOfficeCodesLORROZA", New Object() {CodesOfficeRequest})
        Return CType(results(0),CodesOffice)
    End Function
    
    ''' <summary>
    ''' Pass the returned IAsyncResult to EndgetOfficeCodesLORROZA. Faults and timeouts surface only
    ''' there.
    ''' </summary>
    Public Function BegingetOfficeCodesLORROZA(ByVal CodesOfficeRequest As CodesOfficeRequest, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("getOfficeCodesLORROZA", New Object() {CodesOfficeRequest}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Expects the IAsyncResult returned by BegingetOfficeCodesLORROZA; the first decoded item is
    ''' the response.
    ''' </summary>
    Public Function EndgetOfficeCodesLORROZA(ByVal asyncResult As System.IAsyncResult) As CodesOffice
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CodesOffice)
    End Function
    
    ''' <summary>
    ''' The request body is a single string element rather than a wrapper object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ficen.lorroza.fr/office/getOfficeInfo", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function getOfficeInfo(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/")> ByVal OfficeInfoRequest As String) As <System.Xml.Serialization.XmlElementAttribute("OfficeInfoResponse", [Namespace]:="http://ficen.lorroza.fr/wsdl/office/")> OfficeInfo
        Dim results() As Object = Me.Invoke("getOfficeInfo", New Object() {OfficeInfoRequest})
        Return CType(results(0),OfficeInfo)
    End Function
    
    ''' <summary>
    ''' Same pairing rule as the codes call: pass the returned IAsyncResult to EndgetOfficeInfo.
    ''' </summary>
    Public Function BegingetOfficeInfo(ByVal OfficeInfoRequest As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("getOfficeInfo", New Object() {OfficeInfoRequest}, callback, asyncState)
    End Function
    
    Public Function EndgetOfficeInfo(ByVal asyncResult As System.IAsyncResult) As OfficeInfo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),OfficeInfo)
    End Function
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/types")>  _
Public Class CodesOfficeRequest

    Public codeCrpcen As String

    ''' <summary>
    ''' dateDebut and dateFin go out as date-only values and are always included, since nothing lets
    ''' them be omitted; an unset one is sent as the first day of year 1.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public dateDebut As Date

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public dateFin As Date
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/types")>  _
Public Class NotaireInfoMinimale

    Public nom As String

    Public prenom As String

    Public telephone As String

    Public courriel As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/types")>  _
Public Class OfficeInfo

    Public codeCrpcen As String

    Public nom As String

    Public adresseLigne1 As String

    Public adresseLigne2 As String

    Public adresseLigne3 As String

    Public adresseLigne4 As String

    Public adresseLigne5 As String

    Public codePostal As String

    Public ville As String

    Public telephone As String

    Public telecopie As String

    Public courriel As String

    ''' <summary>
    ''' notaires is flattened: each entry is a notaires element repeated directly inside OfficeInfo,
    ''' with no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("notaires")>  _
    Public notaires() As NotaireInfoMinimale
End Class
    
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/types")>  _
Public Class PeriodeNotaire

    Public codeLorroza As String

    Public nom As String

    Public prenom As String

    ''' <summary>
    ''' Presence dates are date-only. A missing element leaves the field at Date's default value
    ''' after reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public dateDebutPresence As Date

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
    Public dateFinPresence As Date
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ficen.lorroza.fr/wsdl/office/types")>  _
Public Class CodesOffice

    Public codeOfficeCrpcen As String

    Public codeOfficeLorroza As String

    Public codeStonLorrozaActuel As String

    Public codeStonLorrozaDebut As String

    Public codeStonLorrozaFin As String

    ''' <summary>
    ''' Entries appear as repeated notairesCodeLorroza elements directly inside CodesOffice, with no
    ''' wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("notairesCodeLorroza")>  _
    Public notairesCodeLorroza() As PeriodeNotaire
End Class
End Namespace
