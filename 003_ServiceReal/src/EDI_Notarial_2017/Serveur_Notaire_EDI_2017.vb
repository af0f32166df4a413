' Five SOAP client classes each wrap one remote operation and expose it three ways: a blocking
' call, a Begin/End pair, and an Async method that reports through a Completed event. Every
' operation sends the ENTETE header in both directions. A caller sets ENTETE before a call and can
' read it afterwards for the header the service returned. All five classes apply the same
' credential rule: a localhost endpoint on port 1024 or above switches default credentials on.
' Moving the URL away from localhost switches them off again, unless the caller chose them. Only
' bVerifIbanBind sets its own proxy and endpoint in its constructor.
#Region "Imports"

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

#End Region

Namespace EDI_Notarial_2017

    ''' <summary>
    ''' Bind class for webservice bClotureAffaire
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bClotureAffaireBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bClotureAffaireBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The SoapHeader attribute on oClotureAffaire names this member with direction InOut. Its
        ''' value is therefore serialized into each request, and it is replaced by the header found
        ''' in the response.
        ''' </summary>
        Private eNTETEField As tENTETE

        ''' <summary>
        ''' This completion delegate is handed to InvokeAsync. It is created on the first
        ''' asynchronous call and reused afterwards, so every call on this instance ends in the same
        ''' handler.
        ''' </summary>
        Private oClotureAffaireOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True means UseDefaultCredentials was chosen by the caller. False means it was only
        ''' switched on by the localhost rule. The Url setter reads this to decide whether it may
        ''' undo the automatic choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' This tests the URL held right after base construction. A null or empty URL counts as
            ' not local, so only the flag is set.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed UseDefaultCredentials setter has just set the flag to true. This
                ' line resets it to false so the credentials count as automatic rather than
                ' caller-chosen.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL is treated as an explicit choice, so the Url setter
                ' will not later clear default credentials on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Set this before calling oClotureAffaire so the request carries the header. After a
        ''' synchronous call, it holds the header the service sent back.
        ''' </summary>
        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        ''' <summary>
        ''' Shadowing the base Url routes every assignment through the credential check before the
        ''' base property changes.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the check, because the check must read the old
                ' value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment by a caller, even of the current value, marks the choice as explicit and
        ''' shields it from the Url setter.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' The completion handler raises this when an oClotureAffaireAsync call finishes. It
        ''' carries that call's result, error, cancel flag and user state.
        ''' </summary>
        Public Event oClotureAffaireCompleted As oClotureAffaireCompletedEventHandler

        ''' <summary>
        ''' CLOTURE is sent as the bare body element with literal encoding under the SOAP action
        ''' urn:#ClotureAffaire. The AVOPERE reply element is read back as tAVOPERE.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ClotureAffaire", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oClotureAffaire( _
                    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal CLOTURE As tCLOTURE _
                ) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' The string given to Invoke must equal this method's name, because the base class
            ' finds the SOAP attributes through it. The argument array matches the single
            ' parameter, and results(0) is the deserialized reply. A SOAP fault surfaces here as
            ' an exception.
            Dim results() As Object = Me.Invoke("oClotureAffaire", New Object() {CLOTURE})
            Return CType(results(0), tAVOPERE)
        End Function

        ''' <summary>
        ''' This starts the same call without blocking. The returned IAsyncResult must later be
        ''' passed to EndoClotureAffaire, where the result or the fault is delivered.
        ''' </summary>
        Public Function BeginoClotureAffaire(CLOTURE As tCLOTURE, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oClotureAffaire", New Object() {CLOTURE}, callback, asyncState)
        End Function

        Public Function EndoClotureAffaire(asyncResult As System.IAsyncResult) As tAVOPERE
            ' EndInvoke waits if the call is still running, then yields the same result array as
            ' the blocking path.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), tAVOPERE)
        End Function

        ''' <summary>
        ''' Passing Nothing as user state means the Completed event cannot tell this call apart from
        ''' others started through this overload.
        ''' </summary>
        Public Overloads Sub oClotureAffaireAsync(CLOTURE As tCLOTURE)
            Me.oClotureAffaireAsync(CLOTURE, Nothing)
        End Sub

        Public Overloads Sub oClotureAffaireAsync(CLOTURE As tCLOTURE, userState As Object)
            ' Creating the delegate lazily keeps a single instance for all calls on this client.
            If (Me.oClotureAffaireOperationCompleted Is Nothing) Then
                Me.oClotureAffaireOperationCompleted = AddressOf Me.OnoClotureAffaireOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the delegate with an
            ' InvokeCompletedEventArgs, posted through the synchronization context captured when
            ' the call started.
            Me.InvokeAsync("oClotureAffaire", New Object() {CLOTURE}, Me.oClotureAffaireOperationCompleted, userState)
        End Sub

        Private Sub OnoClotureAffaireOperationCompleted(arg As Object)
            ' oClotureAffaireCompletedEvent is the backing delegate that VB declares for the
            ' event. If it is Nothing, no event args are built and the completion is dropped.
            If (Not (Me.oClotureAffaireCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so
                ' handlers see the outcome of the call they started.
                RaiseEvent oClotureAffaireCompleted(Me, New oClotureAffaireCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This forwards to the base class, which cancels the pending asynchronous call that was
        ''' started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' A URL counts as local only when its host is localhost, compared without case, and its
        ''' port is 1024 or more.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            ' Null or empty input returns false before it can reach the Uri constructor.
            If ((url Is Nothing) _
                            OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException. The
            ' exception propagates to the constructor or Url setter that called the helper.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Bind class for webservice bHabilitation
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bHabilitationBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bHabilitationBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each client instance keeps its own header, so an ENTETE set on one client is not sent by
        ''' another.
        ''' </summary>
        Private eNTETEField As tENTETE

        Private oHabilitationOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oHabilitationCompleted As oHabilitationCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#Habilitation", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oHabilitation( _
                    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM _
                ) As <System.Xml.Serialization.XmlElementAttribute("MSG", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tMSG
            ' The exchange of the ENTETE header happens inside Invoke, before this line reads the
            ' MSG reply as tMSG.
            Dim results() As Object = Me.Invoke("oHabilitation", New Object() {DEM})
            Return CType(results(0), tMSG)
        End Function

        Public Function BeginoHabilitation(DEM As tDEM, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oHabilitation", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoHabilitation(asyncResult As System.IAsyncResult) As tMSG
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), tMSG)
        End Function

        Public Overloads Sub oHabilitationAsync(DEM As tDEM)
            Me.oHabilitationAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oHabilitationAsync(DEM As tDEM, userState As Object)
            ' One delegate serves every oHabilitationAsync call on this instance, so the handler
            ' relies on the user state, not the delegate, to tell calls apart.
            If (Me.oHabilitationOperationCompleted Is Nothing) Then
                Me.oHabilitationOperationCompleted = AddressOf Me.OnoHabilitationOperationCompleted
            End If
            Me.InvokeAsync("oHabilitation", New Object() {DEM}, Me.oHabilitationOperationCompleted, userState)
        End Sub

        Private Sub OnoHabilitationOperationCompleted(arg As Object)
            ' Without subscribers the result is discarded, so a caller must attach
            ' oHabilitationCompleted before the call finishes.
            If (Not (Me.oHabilitationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oHabilitationCompleted(Me, New oHabilitationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            If ((url Is Nothing) _
                            OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. A localhost URL on a port below 1024, such as 443, still
            ' counts as remote.
            If ((wsUri.Port >= 1024) _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Bind class for webservice bVerifIban
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bVerifIbanBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bVerifIbanBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private eNTETEField As tENTETE

        Private oVerifIbanOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' The proxy is replaced only when Asp.ModTools.UtiliseProxyLocal is true. Otherwise
            ' the base class keeps its own proxy handling.
            If Asp.ModTools.UtiliseProxyLocal Then
                Me.Proxy = Asp.ModTools.GetProxyLocal
            End If
            ' This assignment goes through the shadowed Url setter while
            ' useDefaultCredentialsSetExplicitly still holds its default False. The setter
            ' therefore changes credentials only if the base URL present at construction was
            ' local.
            Me.Url = ModUtile.GetConfig("VerifIbanService2009")
            ' Unlike the other clients, this test runs on the configured endpoint. A localhost
            ' endpoint on port 1024 or more gets default credentials from construction onward. A
            ' value that is not an absolute URI throws here.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oVerifIbanCompleted As oVerifIbanCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#VerifIban", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oVerifIban( _
                    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM _
                ) As <System.Xml.Serialization.XmlElementAttribute("MSG", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tMSG
            ' oVerifIban uses the same tDEM request and tMSG reply types as oHabilitation, but its
            ' own SOAP action, urn:#VerifIban.
            Dim results() As Object = Me.Invoke("oVerifIban", New Object() {DEM})
            Return CType(results(0), tMSG)
        End Function

        Public Function BeginoVerifIban(DEM As tDEM, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oVerifIban", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoVerifIban(asyncResult As System.IAsyncResult) As tMSG
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), tMSG)
        End Function

        Public Overloads Sub oVerifIbanAsync(DEM As tDEM)
            Me.oVerifIbanAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oVerifIbanAsync(DEM As tDEM, userState As Object)
            If (Me.oVerifIbanOperationCompleted Is Nothing) Then
                Me.oVerifIbanOperationCompleted = AddressOf Me.OnoVerifIbanOperationCompleted
            End If
            Me.InvokeAsync("oVerifIban", New Object() {DEM}, Me.oVerifIbanOperationCompleted, userState)
        End Sub

        Private Sub OnoVerifIbanOperationCompleted(arg As Object)
            If (Not (Me.oVerifIbanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oVerifIbanCompleted(Me, New oVerifIbanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            If ((url Is Nothing) _
                            OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Bind class for webservice bValidationVirementMulti
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bValidationVirementMultiBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bValidationVirementMultiBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private eNTETEField As tENTETE

        Private oValidationVirementMultiOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oValidationVirementMultiCompleted As oValidationVirementMultiCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirementMulti", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oValidationVirementMulti( _
                    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal VIREMENT As tVIREMENT _
                ) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' VIREMENT is sent and AVOPERE is read back as tAVOPERE, the same reply type used by
            ' oClotureAffaire and oAvisOpere.
            Dim results() As Object = Me.Invoke("oValidationVirementMulti", New Object() {VIREMENT})
            Return CType(results(0), tAVOPERE)
        End Function

        Public Function BeginoValidationVirementMulti(VIREMENT As tVIREMENT, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            ' The Begin path reports only through the supplied AsyncCallback. The
            ' oValidationVirementMultiCompleted event is raised only for calls started with
            ' oValidationVirementMultiAsync.
            Return Me.BeginInvoke("oValidationVirementMulti", New Object() {VIREMENT}, callback, asyncState)
        End Function

        Public Function EndoValidationVirementMulti(asyncResult As System.IAsyncResult) As tAVOPERE
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), tAVOPERE)
        End Function

        Public Overloads Sub oValidationVirementMultiAsync(VIREMENT As tVIREMENT)
            Me.oValidationVirementMultiAsync(VIREMENT, Nothing)
        End Sub

        Public Overloads Sub oValidationVirementMultiAsync(VIREMENT As tVIREMENT, userState As Object)
            If (Me.oValidationVirementMultiOperationCompleted Is Nothing) Then
                Me.oValidationVirementMultiOperationCompleted = AddressOf Me.OnoValidationVirementMultiOperationCompleted
            End If
            Me.InvokeAsync("oValidationVirementMulti", New Object() {VIREMENT}, Me.oValidationVirementMultiOperationCompleted, userState)
        End Sub

        Private Sub OnoValidationVirementMultiOperationCompleted(arg As Object)
            ' The handler runs for success, fault and cancellation alike, and passes Error and
            ' Cancelled along with Results.
            If (Not (Me.oValidationVirementMultiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oValidationVirementMultiCompleted(Me, New oValidationVirementMultiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            If ((url Is Nothing) _
                            OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Bind class for webservice bAvisOpere
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="bAvisOpereBind", [Namespace]:="webservices.notaire.edi.icdc.fr")> _
    Public Class bAvisOpereBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private eNTETEField As tENTETE

        Private oAvisOpereOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' No URL is assigned here, so this check sees only the base class's initial URL. The
            ' endpoint comes from whatever Url the caller assigns afterwards.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set(value As tENTETE)
                Me.eNTETEField = value
            End Set
        End Property

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oAvisOpereCompleted As oAvisOpereCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisOpere", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)> _
        Public Function oAvisOpere( _
                    <System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM _
                ) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' oAvisOpere takes a tDEM but answers with tAVOPERE, while oHabilitation and
            ' oVerifIban answer a tDEM with tMSG.
            Dim results() As Object = Me.Invoke("oAvisOpere", New Object() {DEM})
            Return CType(results(0), tAVOPERE)
        End Function

        Public Function BeginoAvisOpere(DEM As tDEM, callback As System.AsyncCallback, asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oAvisOpere", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoAvisOpere(asyncResult As System.IAsyncResult) As tAVOPERE
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), tAVOPERE)
        End Function

        Public Overloads Sub oAvisOpereAsync(DEM As tDEM)
            Me.oAvisOpereAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oAvisOpereAsync(DEM As tDEM, userState As Object)
            If (Me.oAvisOpereOperationCompleted Is Nothing) Then
                Me.oAvisOpereOperationCompleted = AddressOf Me.OnoAvisOpereOperationCompleted
            End If
            Me.InvokeAsync("oAvisOpere", New Object() {DEM}, Me.oAvisOpereOperationCompleted, userState)
        End Sub

        Private Sub OnoAvisOpereOperationCompleted(arg As Object)
            If (Not (Me.oAvisOpereCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oAvisOpereCompleted(Me, New oAvisOpereCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(userState As Object)
            ' Shadows hides the base member with one of the same signature, and the call passes
            ' straight through.
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(url As String) As Boolean
            If ((url Is Nothing) _
                            OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' This is the same localhost rule as in the other four clients. Any change to it must
            ' be repeated in each copy to keep credential behaviour consistent across clients.
            If ((wsUri.Port >= 1024) _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
