' SOAP client proxies for four operations, each a class derived from SoapHttpClientProtocol, plus
' XML-serializable types that travel with them. Each proxy sends its ENTETE header out with every
' call and takes a returned header back into the same property. Synchronous, Begin/End and
' event-based calls all go to the base Invoke family by the operation's method name, and each
' returns the tAVOPERE element from the reply. Each proxy records whether default credentials were
' switched on automatically for a localhost URL, so that moving the Url elsewhere switches them
' off again unless the caller chose them. The data classes map properties to XML elements, and
' Specified flags decide whether optional value fields are written.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EDI_Notarial_2017

    ''' <summary>
    ''' Proxy for the ValidationVirement operation, taking a tVIREMENT and returning tAVOPERE. The
    ''' three proxy classes below follow the same layout for their own operation, and each instance
    ''' keeps its own header, credential flag and completion delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bValidationVirementBind", [Namespace]:="webservices.notaire.edi.icdc.fr")>  _
    Public Class bValidationVirementBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Header read by the SoapHeader attribute on oValidationVirement before each request.
        ''' Because the direction is InOut, a header sent back by the service replaces the object
        ''' stored here, so read ENTETE after a call to see the reply's header.
        ''' </summary>
        Private eNTETEField As tENTETE

        ''' <summary>
        ''' Completion delegate built on the first event-based call and then reused for every later
        ''' one.
        ''' </summary>
        Private oValidationVirementOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor found a
        ''' non-local URL. While it is False, the Url setter may turn default credentials off by
        ''' itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Me.Url reaches the base Url through the shadowing getter. For a URL on host
            ' localhost with port 8080 (8080 >= 1024), default credentials are switched on.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The public setter on the line above has just marked the flag True, so this reset
                ' must come after it to record that the choice was automatic and not the caller's.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote or missing URL counts as an explicit choice, so later Url changes never
                ' alter the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' The base class finds this member by the name given in SoapHeaderAttribute ("ENTETE"), so
        ''' renaming the property breaks header handling. Assign it before calling.
        ''' </summary>
        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set
                Me.eNTETEField = value
            End Set
        End Property

        ''' <summary>
        ''' Declared Overloads and not Overrides, so code that holds the object as
        ''' SoapHttpClientProtocol sets the base Url directly and skips this credential check.
        ''' </summary>
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' URL is local, the flag shows they were set automatically, and the new URL is not
                ' local. Moving from localhost port 8080 to a remote host turns them off; moving
                ' to localhost port 9000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so useDefaultCredentialsSetExplicitly
                    ' stays False. Going through Me.UseDefaultCredentials would mark the setting
                    ' as the caller's.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above must read MyBase.Url before this assignment, because it compares
                ' the old URL with the new one.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any write here, even of the current value, marks the setting as the caller's own and
        ''' stops the Url setter from changing it later.
        ''' </summary>
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised from OnoValidationVirementOperationCompleted when an oValidationVirementAsync
        ''' call finishes, fails or is cancelled. Handlers run through the synchronization context
        ''' that was current when the call started.
        ''' </summary>
        Public Event oValidationVirementCompleted As oValidationVirementCompletedEventHandler

        ''' <summary>
        ''' The ENTETE header goes both ways. Document/literal Bare style puts the VIREMENT element
        ''' itself in the SOAP body with no wrapper named after the method, and the first argument
        ''' is sent as the SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirement", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function oValidationVirement(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal VIREMENT As tVIREMENT) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' Invoke finds the serialization metadata by this method name, so the string must stay
            ' equal to the function's own name. The argument array maps onto the parameters in
            ' order.
            Dim results() As Object = Me.Invoke("oValidationVirement", New Object() {VIREMENT})
            ' results(0) holds the deserialized AVOPERE element. A SOAP fault surfaces as an
            ' exception from Invoke and never reaches this line.
            Return CType(results(0),tAVOPERE)
        End Function

        ''' <summary>
        ''' Starts the same request without blocking. callback and asyncState pass through to the
        ''' returned IAsyncResult.
        ''' </summary>
        Public Function BeginoValidationVirement(ByVal VIREMENT As tVIREMENT, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oValidationVirement", New Object() {VIREMENT}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Needs the IAsyncResult from BeginoValidationVirement on this same proxy. It waits if the
        ''' call is still running and rethrows any failure from the request.
        ''' </summary>
        Public Function EndoValidationVirement(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),tAVOPERE)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState. Use the two-argument overload when several calls may be
        ''' pending and must be told apart or cancelled.
        ''' </summary>
        Public Overloads Sub oValidationVirementAsync(ByVal VIREMENT As tVIREMENT)
            Me.oValidationVirementAsync(VIREMENT, Nothing)
        End Sub

        Public Overloads Sub oValidationVirementAsync(ByVal VIREMENT As tVIREMENT, ByVal userState As Object)
            ' Lazy creation keeps one delegate per proxy and avoids a new allocation on each call.
            If (Me.oValidationVirementOperationCompleted Is Nothing) Then
                Me.oValidationVirementOperationCompleted = AddressOf Me.OnoValidationVirementOperationCompleted
            End If
            ' Returns at once; the result arrives only through the oValidationVirementCompleted
            ' event.
            Me.InvokeAsync("oValidationVirement", New Object() {VIREMENT}, Me.oValidationVirementOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. Its Results, Error,
        ''' Cancelled and UserState are handed on to the operation-specific event arguments.
        ''' </summary>
        Private Sub OnoValidationVirementOperationCompleted(ByVal arg As Object)
            ' oValidationVirementCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. When no handler is attached, no arguments are built and the finished
            ' call's outcome is dropped.
            If (Not (Me.oValidationVirementCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oValidationVirementCompleted(Me, New oValidationVirementCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Only forwards to the base. userState must be the same object given to
        ''' oValidationVirementAsync for the matching call to be cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False without trying to parse.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw, and the exception
            ' passes out through the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Proxy for EtatClotAffaire: it sends a tDEM, returns tAVOPERE, and handles headers,
    ''' credentials and asynchronous calls the same way as bValidationVirementBind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bEtatClotAffaireBind", [Namespace]:="webservices.notaire.edi.icdc.fr")>  _
    Public Class bEtatClotAffaireBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Separate from the other proxies' headers, so each instance sends and receives back its
        ''' own ENTETE.
        ''' </summary>
        Private eNTETEField As tENTETE

        Private oEtatClotAffaireOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Same meaning as in the first proxy: False only while default credentials were switched
        ''' on automatically for a localhost URL.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The setter marks the flag True, and the next line resets it to show the choice
                ' was automatic.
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
            Set
                Me.eNTETEField = value
            End Set
        End Property

        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Turns default credentials off only when leaving a localhost URL whose
                ' credentials were set automatically.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on, Url changes leave the credentials as the caller set them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oEtatClotAffaireCompleted As oEtatClotAffaireCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#EtatClotAffaire", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function oEtatClotAffaire(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' The name string must match this function for Invoke to find the DEM parameter and
            ' AVOPERE return mapping.
            Dim results() As Object = Me.Invoke("oEtatClotAffaire", New Object() {DEM})
            Return CType(results(0),tAVOPERE)
        End Function

        Public Function BeginoEtatClotAffaire(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oEtatClotAffaire", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoEtatClotAffaire(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
            ' Pass the IAsyncResult from BeginoEtatClotAffaire on this same instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),tAVOPERE)
        End Function

        Public Overloads Sub oEtatClotAffaireAsync(ByVal DEM As tDEM)
            Me.oEtatClotAffaireAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oEtatClotAffaireAsync(ByVal DEM As tDEM, ByVal userState As Object)
            ' Delegate created once and reused for every later asynchronous call on this proxy.
            If (Me.oEtatClotAffaireOperationCompleted Is Nothing) Then
                Me.oEtatClotAffaireOperationCompleted = AddressOf Me.OnoEtatClotAffaireOperationCompleted
            End If
            Me.InvokeAsync("oEtatClotAffaire", New Object() {DEM}, Me.oEtatClotAffaireOperationCompleted, userState)
        End Sub

        Private Sub OnoEtatClotAffaireOperationCompleted(ByVal arg As Object)
            ' With no handlers attached, the completion is ignored and no event arguments are
            ' built.
            If (Not (Me.oEtatClotAffaireCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oEtatClotAffaireCompleted(Me, New oEtatClotAffaireCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending call started with the same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Throws for a string that is not an absolute URI; Nothing is caught above.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Proxy for EtatOuvertureCompte, sending a tDEM like bEtatClotAffaireBind but under its own
    ''' SOAPAction and binding name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bEtatOuvertureCompteBind", [Namespace]:="webservices.notaire.edi.icdc.fr")>  _
    Public Class bEtatOuvertureCompteBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Filled from the reply's header after each call, because the header direction is InOut.
        ''' </summary>
        Private eNTETEField As tENTETE

        Private oEtatOuvertureCompteOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The reset on the next line must follow this call, or the automatic setting would
                ' count as the caller's.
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
            Set
                Me.eNTETEField = value
            End Set
        End Property

        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Same three-part test as the other proxies: the old URL is local, the setting is
                ' automatic, and the new URL is remote.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any caller write locks the setting against the Url setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oEtatOuvertureCompteCompleted As oEtatOuvertureCompteCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#EtatOuvertureCompte", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function oEtatOuvertureCompte(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal DEM As tDEM) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' The name must match this function for the SOAP metadata lookup.
            Dim results() As Object = Me.Invoke("oEtatOuvertureCompte", New Object() {DEM})
            Return CType(results(0),tAVOPERE)
        End Function

        Public Function BeginoEtatOuvertureCompte(ByVal DEM As tDEM, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oEtatOuvertureCompte", New Object() {DEM}, callback, asyncState)
        End Function

        Public Function EndoEtatOuvertureCompte(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
            ' Blocks until the call started by BeginoEtatOuvertureCompte completes.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),tAVOPERE)
        End Function

        Public Overloads Sub oEtatOuvertureCompteAsync(ByVal DEM As tDEM)
            Me.oEtatOuvertureCompteAsync(DEM, Nothing)
        End Sub

        Public Overloads Sub oEtatOuvertureCompteAsync(ByVal DEM As tDEM, ByVal userState As Object)
            If (Me.oEtatOuvertureCompteOperationCompleted Is Nothing) Then
                Me.oEtatOuvertureCompteOperationCompleted = AddressOf Me.OnoEtatOuvertureCompteOperationCompleted
            End If
            ' The outcome is delivered only through oEtatOuvertureCompteCompleted.
            Me.InvokeAsync("oEtatOuvertureCompte", New Object() {DEM}, Me.oEtatOuvertureCompteOperationCompleted, userState)
        End Sub

        Private Sub OnoEtatOuvertureCompteOperationCompleted(ByVal arg As Object)
            ' Skips building arguments when no handler is attached.
            If (Not (Me.oEtatOuvertureCompteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oEtatOuvertureCompteCompleted(Me, New oEtatOuvertureCompteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port 1024 or higher and host localhost, compared without regard to letter case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Proxy for OuvertureCompte, the only operation here whose request type is shown: a tOUVERTURE
    ''' containing a tREFOUV, which holds an array of tVALIDSVALID entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bOuvertureCompteBind", [Namespace]:="webservices.notaire.edi.icdc.fr")>  _
    Public Class bOuvertureCompteBind
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Sent with the request and replaced by any header the reply returns.
        ''' </summary>
        Private eNTETEField As tENTETE

        Private oOuvertureCompteOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Runs after the property setter so the automatic choice stays marked as
                ' automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Property ENTETE() As tENTETE
            Get
                Return Me.eNTETEField
            End Get
            Set
                Me.eNTETEField = value
            End Set
        End Property

        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Removes automatically enabled default credentials only when leaving a localhost
                ' URL for a remote one.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event oOuvertureCompteCompleted As oOuvertureCompteCompletedEventHandler

        <System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#OuvertureCompte", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function oOuvertureCompte(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="elements.schema.notaire.edi.icdc.fr")> ByVal OUVERTURE As tOUVERTURE) As <System.Xml.Serialization.XmlElementAttribute("AVOPERE", [Namespace]:="elements.schema.notaire.edi.icdc.fr")> tAVOPERE
            ' The OUVERTURE argument is serialized as the bare body element, using the mappings on
            ' tOUVERTURE and its nested types.
            Dim results() As Object = Me.Invoke("oOuvertureCompte", New Object() {OUVERTURE})
            Return CType(results(0),tAVOPERE)
        End Function

        Public Function BeginoOuvertureCompte(ByVal OUVERTURE As tOUVERTURE, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("oOuvertureCompte", New Object() {OUVERTURE}, callback, asyncState)
        End Function

        Public Function EndoOuvertureCompte(ByVal asyncResult As System.IAsyncResult) As tAVOPERE
            ' Pass the IAsyncResult from BeginoOuvertureCompte on this same instance.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),tAVOPERE)
        End Function

        Public Overloads Sub oOuvertureCompteAsync(ByVal OUVERTURE As tOUVERTURE)
            Me.oOuvertureCompteAsync(OUVERTURE, Nothing)
        End Sub

        Public Overloads Sub oOuvertureCompteAsync(ByVal OUVERTURE As tOUVERTURE, ByVal userState As Object)
            If (Me.oOuvertureCompteOperationCompleted Is Nothing) Then
                ' One delegate per proxy, reused across calls.
                Me.oOuvertureCompteOperationCompleted = AddressOf Me.OnoOuvertureCompteOperationCompleted
            End If
            Me.InvokeAsync("oOuvertureCompte", New Object() {OUVERTURE}, Me.oOuvertureCompteOperationCompleted, userState)
        End Sub

        Private Sub OnoOuvertureCompteOperationCompleted(ByVal arg As Object)
            ' Completion without handlers is dropped silently.
            If (Not (Me.oOuvertureCompteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent oOuvertureCompteCompleted(Me, New oOuvertureCompteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels only the pending call whose userState is this same object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative URL string throws here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' SOAP header shared by all four proxies. Deriving from SoapHeader lets SoapHeaderAttribute
    ''' bind it, and XmlRoot names its element ENTETE, using a different namespace from its content
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
     System.Xml.Serialization.XmlRootAttribute("ENTETE", [Namespace]:="elements.schema.notaire.edi.icdc.fr", IsNullable:=false),  _
     System.SerializableAttribute()>  _
    Public Class tENTETE
        Inherits System.Web.Services.Protocols.SoapHeader

        ''' <summary>
        ''' String members left as Nothing are left out of the header.
        ''' </summary>
        Private dnField As String

        Private idVersionClientField As String

        Private idOpRealField As String

        Private idOpGeodeField As String

        ''' <summary>
        ''' Date cannot be Nothing, so it is written only when TimeStampCDCSpecified is True.
        ''' </summary>
        Private timeStampCDCField As Date

        Private timeStampCDCFieldSpecified As Boolean

        Public Property DN() As String
            Get
                Return Me.dnField
            End Get
            Set
                Me.dnField = value
            End Set
        End Property

        Public Property IdVersionClient() As String
            Get
                Return Me.idVersionClientField
            End Get
            Set
                Me.idVersionClientField = value
            End Set
        End Property

        Public Property IdOpReal() As String
            Get
                Return Me.idOpRealField
            End Get
            Set
                Me.idOpRealField = value
            End Set
        End Property

        Public Property IdOpGeode() As String
            Get
                Return Me.idOpGeodeField
            End Get
            Set
                Me.idOpGeodeField = value
            End Set
        End Property

        Public Property TimeStampCDC() As Date
            Get
                Return Me.timeStampCDCField
            End Get
            Set
                Me.timeStampCDCField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this with TimeStampCDC through the Specified suffix. Setting
        ''' TimeStampCDC alone leaves the element out of the request, and reading a reply sets this
        ''' to True only when the element was present. XmlIgnore keeps the flag itself out of the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TimeStampCDCSpecified() As Boolean
            Get
                Return Me.timeStampCDCFieldSpecified
            End Get
            Set
                Me.timeStampCDCFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request body for oOuvertureCompte: two dates, a DEVISE string, and nested REFOUV and LIBS
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
     System.SerializableAttribute()>  _
    Public Class tOUVERTURE

        ''' <summary>
        ''' The two dates have no Specified flag, so they are always written. An unset date goes out
        ''' as Date.MinValue, serialized as 0001-01-01T00:00:00.
        ''' </summary>
        Private dTCREATField As Date

        Private dTEFFETField As Date

        Private dEVISEField As String

        ''' <summary>
        ''' REFOUV or LIBS left as Nothing leaves that element out.
        ''' </summary>
        Private rEFOUVField As tREFOUV

        Private lIBSField As tOUVERTURELIBS

        Public Property DTCREAT() As Date
            Get
                Return Me.dTCREATField
            End Get
            Set
                Me.dTCREATField = value
            End Set
        End Property

        Public Property DTEFFET() As Date
            Get
                Return Me.dTEFFETField
            End Get
            Set
                Me.dTEFFETField = value
            End Set
        End Property

        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set
                Me.dEVISEField = value
            End Set
        End Property

        Public Property REFOUV() As tREFOUV
            Get
                Return Me.rEFOUVField
            End Get
            Set
                Me.rEFOUVField = value
            End Set
        End Property

        Public Property LIBS() As tOUVERTURELIBS
            Get
                Return Me.lIBSField
            End Get
            Set
                Me.lIBSField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
     System.SerializableAttribute()>  _
    Public Class tREFOUV

        ''' <summary>
        ''' Array bound through VALIDS. Because of the attribute there, the XML nests its items
        ''' under a wrapper element.
        ''' </summary>
        Private vALIDSField() As tVALIDSVALID

        Private iDCLTField As String

        Private nOMCLTField As String

        Private tYPEField As tTYPE

        Private cPTRATACHField As String

        Private nUMCPTField As String

        Private lIBCPTField As String

        Private eTATField As tETAT

        ''' <summary>
        ''' The Specified flag for ETAT; see the property below.
        ''' </summary>
        Private eTATFieldSpecified As Boolean

        Private cODEField As tCODE

        ''' <summary>
        ''' Written as a VALIDS wrapper with one VALID child per entry. Nothing entries are skipped
        ''' because IsNullable is False, and a Nothing array leaves out the wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=false)>  _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set
                Me.vALIDSField = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other string members, Nothing here omits the element.
        ''' </summary>
        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set
                Me.iDCLTField = value
            End Set
        End Property

        Public Property NOMCLT() As String
            Get
                Return Me.nOMCLTField
            End Get
            Set
                Me.nOMCLTField = value
            End Set
        End Property

        Public Property TYPE() As tTYPE
            Get
                Return Me.tYPEField
            End Get
            Set
                Me.tYPEField = value
            End Set
        End Property

        Public Property CPTRATACH() As String
            Get
                Return Me.cPTRATACHField
            End Get
            Set
                Me.cPTRATACHField = value
            End Set
        End Property

        Public Property NUMCPT() As String
            Get
                Return Me.nUMCPTField
            End Get
            Set
                Me.nUMCPTField = value
            End Set
        End Property

        Public Property LIBCPT() As String
            Get
                Return Me.lIBCPTField
            End Get
            Set
                Me.lIBCPTField = value
            End Set
        End Property

        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set
                Me.eTATField = value
            End Set
        End Property

        ''' <summary>
        ''' ETAT is written only while this is True. Setting ETAT alone does not send it, and
        ''' reading XML sets this flag when ETAT was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ETATSpecified() As Boolean
            Get
                Return Me.eTATFieldSpecified
            End Get
            Set
                Me.eTATFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Written when not Nothing; it has no Specified flag, unlike ETAT.
        ''' </summary>
        Public Property CODE() As tCODE
            Get
                Return Me.cODEField
            End Get
            Set
                Me.cODEField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One VALID entry inside VALIDS. AnonymousType marks it as the schema's inline type for that
    ''' element, not a named type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
     System.SerializableAttribute()>  _
    Public Class tVALIDSVALID

        ''' <summary>
        ''' All three strings are optional in the XML, and Nothing omits the element.
        ''' </summary>
        Private iDVALField As String

        Private nOMVALField As String

        Private pREVALField As String

        Public Property IDVAL() As String
            Get
                Return Me.iDVALField
            End Get
            Set
                Me.iDVALField = value
            End Set
        End Property

        Public Property NOMVAL() As String
            Get
                Return Me.nOMVALField
            End Get
            Set
                Me.nOMVALField = value
            End Set
        End Property

        Public Property PREVAL() As String
            Get
                Return Me.pREVALField
            End Get
            Set
                Me.pREVALField = value
            End Set
        End Property
    End Class

End Namespace
