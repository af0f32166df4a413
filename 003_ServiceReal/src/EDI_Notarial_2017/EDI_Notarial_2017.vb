' Two SOAP-over-HTTP client proxies, each wrapping one remote operation that can be called
' synchronously, through a Begin/End pair, or through an Async method that reports back via an
' event. Before each call the caller fills the ENTETE property, whose object travels as a SOAP
' header; the second proxy declares that header InOut, so the response can replace it. Both
' classes shadow Url and UseDefaultCredentials and share a flag between them: default credentials
' switched on implicitly for a localhost address are switched off again when the URL moves
' elsewhere, unless the caller set them through the property.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EDI_Notarial_2017

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bAvisReceptionBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bAvisReceptionBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private eNTETEField As tENTETE

        ''' <summary>
        ''' Completion callback created on the first Async call and reused for every later one;
        ''' InvokeAsync posts to it when the call finishes.
        ''' </summary>
        Private oAvisReceptionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials are on because the constructor found a local URL;
        ''' any assignment through the shadowed UseDefaultCredentials property sets it True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                ' The shadowed setter on the previous line has just set the flag to True, so it is
                ' reset here to mark the credentials as implicit and open to undoing in the Url
                ' setter.
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(ByVal value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                ' Example: base URL on localhost port 8080 with implicit credentials, new value on
                ' a remote host, so all three tests pass and default credentials are turned off
                ' before the URL changes; the old URL must be tested before MyBase.Url is
                ' overwritten.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event oAvisReceptionCompleted As oAvisReceptionCompletedEventHandler

        ''' <summary>
        ''' OneWay means the call does not wait for a response body, so it returns nothing and the
        ''' header goes out only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisReception", OneWay:=True, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Sub oAvisReception(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal MSG As tMSG)
            ' The string passed to Invoke must match this method's name, because the base class
            ' finds the method's SOAP attributes by it.
            Me.Invoke("oAvisReception", New Object() {MSG})
        End Sub

        Public Function BeginoAvisReception(ByVal MSG As tMSG, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oAvisReception", New Object() {MSG}, callback, asyncState)
        End Function

        Public Sub EndoAvisReception(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        Public Overloads Sub oAvisReceptionAsync(ByVal MSG As tMSG)
            Me.oAvisReceptionAsync(MSG, Nothing)
        End Sub

        Public Overloads Sub oAvisReceptionAsync(ByVal MSG As tMSG, ByVal userState As Object)
            ' Lazily creating the delegate avoids allocating a new one on every call.
            If (Me.oAvisReceptionOperationCompleted Is Nothing) Then
                Me.oAvisReceptionOperationCompleted = AddressOf Me.OnoAvisReceptionOperationCompleted
            End If
            Me.InvokeAsync("oAvisReception", New Object() {MSG}, Me.oAvisReceptionOperationCompleted, userState)
        End Sub

        Private Sub OnoAvisReceptionOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached; a one-way call has no results, so only
            ' error, cancellation and user state are passed on.
            If (Not (Me.oAvisReceptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oAvisReceptionCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bExtraitCompteBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bExtraitCompteBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private eNTETEField As tENTETE

        Private oExtraitCompteOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(ByVal value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(ByVal value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(ByVal value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event oExtraitCompteCompleted As oExtraitCompteCompletedEventHandler

        ''' <summary>
        ''' InOut makes the header object in ENTETE be sent with the request and replaced by the
        ''' header read from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ExtraitCompte", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oExtraitCompte(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("EXTRAIT", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tEXTRAIT
            ' Invoke returns the deserialized response parts; with a bare parameter style the
            ' single EXTRAIT element is element 0.
            Dim results() As Object = Me.Invoke("oExtraitCompte", New Object() {DEM})
            Return CType(results(0), tEXTRAIT)
        End Function

        Public Function BeginoExtraitCompte(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oExtraitCompte", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoExtraitCompte(ByVal asyncResult As System.IAsyncResult) As tEXTRAIT
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same unpacking as the synchronous call, applied to the result collected by
            ' EndInvoke; EndInvoke rethrows any failure of the call.
            Return CType(results(0), tEXTRAIT)
        End Function

        Public Overloads Sub oExtraitCompteAsync(ByVal DEM As tDEM)
            Me.oExtraitCompteAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oExtraitCompteAsync(ByVal DEM As tDEM, ByVal userState As Object)
            If (Me.oExtraitCompteOperationCompleted Is Nothing) Then
                Me.oExtraitCompteOperationCompleted = AddressOf Me.OnoExtraitCompteOperationCompleted
            End If
            ' The userState passed here is also the key that CancelAsync uses to cancel this call.
            Me.InvokeAsync("oExtraitCompte", New Object() {DEM}, Me.oExtraitCompteOperationCompleted, userState)
        End Sub

        Private Sub OnoExtraitCompteOperationCompleted(ByVal arg As Object)
            If (Not (Me.oExtraitCompteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the one-way operation, the results array is handed on so the handler can
                ' read the returned EXTRAIT.
                RaiseEvent oExtraitCompteCompleted(Me, New oExtraitCompteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending Async call started with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

End Namespace
