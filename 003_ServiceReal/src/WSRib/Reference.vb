' Wraps a SOAP getRIB call and defines the XML-serializable types it sends and receives. A caller
' fills a RibCriteriaType and sends it through RibRmnService in one of three ways: synchronously
' with getRIB, with the BegingetRIB/EndgetRIB pair, or event-based with getRIBAsync and the
' getRIBCompleted event. The reply is deserialized into getRIBResponse, which holds OfficeType
' entries, each with an AddressGeoType address and CDCAccountType accounts. The constructor reads
' the endpoint from configuration. The shadowed Url and UseDefaultCredentials properties share one
' flag that decides whether a URL change may switch default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSRib
    
    ''' <summary>
    ''' Client for the getRIB operation. The XmlInclude of AddressType registers that type, and
    ''' through it its two subclasses, with the serializer used for this binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RibRmnBinding", [Namespace]:="http://www.services-adsn.fr/rmn-rib/v1.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressType))>  _
    Public Class RibRmnService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback handed to InvokeAsync. It is created on the first getRIBAsync call
        ''' and reused by later calls.
        ''' </summary>
        Private getRIBOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has assigned UseDefaultCredentials, or when the constructor found a
        ''' non-local URL. While it is False, moving Url from a local to a non-local address turns
        ''' default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New

            ' The proxy is replaced only when Asp.ModTools.UtiliseProxyLocal returns True.
            ' Otherwise the base class keeps its own proxy setting.
            If Asp.ModTools.UtiliseProxyLocal() Then
                Me.Proxy = Asp.ModTools.GetProxyLocal()
            End If

            ' Timeout is in milliseconds, so 200000 gives each synchronous request 200 seconds
            ' before it fails.
            Me.Timeout = 200000
            ' This goes through the shadowed Url setter. The base Url has not been assigned yet,
            ' so the local-to-remote check there cannot fire. A configuration value that is not an
            ' absolute URI makes the Uri constructor in IsLocalFileSystemWebService throw.
            Me.Url = ModUtile.GetConfig("RibService2008")

            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also reset credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url still holds the old address here, because the new value is stored
                ' only afterwards. Credentials drop to False only when the old URL is local, the
                ' new one is not, and no caller has set them. Going from localhost:8080 to a
                ' remote host does this; going from remote to local does not.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment is recorded as explicit, which stops
        ''' later Url changes from overriding it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The value goes to MyBase directly, so the assignment only marks the flag and
                ' never rechecks the URL.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each getRIBAsync call that completes while at least one handler is
        ''' attached.
        ''' </summary>
        Public Event getRIBCompleted As getRIBCompletedEventHandler
        
        ''' <summary>
        ''' Bare literal style sends the RibCriteriaType object itself as the body element in the
        ''' given namespace, and reads the body back as a getRIBResponse element. Invoke returns an
        ''' array whose first item is that response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn://#getRIB", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function getRIB(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")> ByVal getRIBRequest As RibCriteriaType) As <System.Xml.Serialization.XmlElementAttribute("getRIBResponse", [Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")> getRIBResponse
            ' Blocks until a reply arrives or Timeout runs out. A SOAP fault or transport failure
            ' surfaces as an exception from Invoke.
            Dim results() As Object = Me.Invoke("getRIB", New Object() {getRIBRequest})
            Return CType(results(0),getRIBResponse)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The returned IAsyncResult must later go to
        ''' EndgetRIB, which waits if the call has not finished.
        ''' </summary>
        Public Function BegingetRIB(ByVal getRIBRequest As RibCriteriaType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getRIB", New Object() {getRIBRequest}, callback, asyncState)
        End Function

        Public Function EndgetRIB(ByVal asyncResult As System.IAsyncResult) As getRIBResponse
            ' EndInvoke rethrows any failure of the request before the first result is cast.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),getRIBResponse)
        End Function
        
        ''' <summary>
        ''' Same as the two-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub getRIBAsync(ByVal getRIBRequest As RibCriteriaType)
            Me.getRIBAsync(getRIBRequest, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form. userState is passed through to the completion arguments and is the key
        ''' CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub getRIBAsync(ByVal getRIBRequest As RibCriteriaType, ByVal userState As Object)
            ' Lazy creation means the same delegate instance serves every asynchronous call on
            ' this client.
            If (Me.getRIBOperationCompleted Is Nothing) Then
                Me.getRIBOperationCompleted = AddressOf Me.OngetRIBOperationCompleted
            End If
            Me.InvokeAsync("getRIB", New Object() {getRIBRequest}, Me.getRIBOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when an InvokeAsync request finishes. arg carries the results,
        ''' any error, the cancelled flag and the caller's userState.
        ''' </summary>
        Private Sub OngetRIBOperationCompleted(ByVal arg As Object)
            ' getRIBCompletedEvent is the implicit backing field of the event, so with no handlers
            ' attached the result is dropped and nothing is raised.
            If (Not (Me.getRIBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed along unchecked. On error or cancellation they are read only
                ' through getRIBCompletedEventArgs.Result, which throws first.
                RaiseEvent getRIBCompleted(Me, New getRIBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending getRIBAsync call started with the same userState. Its handlers then
        ''' see Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            Else
                Dim wsUri As System.Uri = New System.Uri(url)
                If ((wsUri.Port >= 1024)  _
                            AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                    Return true
                Else
                    Return false
                End If
            End If
        End Function
    End Class

    ''' <summary>
    ''' Search criteria sent as the getRIB request body. Properties marked IsNullable are written as
    ''' nil elements when Nothing. manufacturer has no such mark, so it is left out of the XML when
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")>  _
    Public Class RibCriteriaType
        Inherits Object
        
        Private manufacturerField As String
        
        Private crpcenField As String
        
        Private officeNameField As String
        
        ''' <summary>
        ''' Nullable so a request can carry no account type. Whether the element is written at all
        ''' depends on accountTypeFieldSpecified.
        ''' </summary>
        Private accountTypeField As System.Nullable(Of CDCAccountEnumType)
        
        ''' <summary>
        ''' Under the serializer's Specified convention, accountType is emitted only while this is
        ''' True. Assigning accountType does not set it.
        ''' </summary>
        Private accountTypeFieldSpecified As Boolean
        
        Private postalCodeField As String
        
        Private cityField As String
        
        Private addressField As String
        
        Public Property manufacturer() As String
            Get
                Return Me.manufacturerField
            End Get
            Set
                Me.manufacturerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property crpcen() As String
            Get
                Return Me.crpcenField
            End Get
            Set
                Me.crpcenField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property officeName() As String
            Get
                Return Me.officeNameField
            End Get
            Set
                Me.officeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property accountType() As System.Nullable(Of CDCAccountEnumType)
            Get
                Return Me.accountTypeField
            End Get
            Set
                Me.accountTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. It only steers whether accountType is
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property accountTypeSpecified() As Boolean
            Get
                Return Me.accountTypeFieldSpecified
            End Get
            Set
                Me.accountTypeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One account returned for an office. accountType is a plain enum, so it is always serialized,
    ''' even when left at its default value. The string members are left out when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")>  _
    Public Class CDCAccountType
        Inherits Object
        
        Private accountTypeField As CDCAccountEnumType
        
        Private accountLabelField As String
        
        Private accountNumberField As String
        
        Private accountCurrencyField As String
        
        Private ribKeyField As String
        
        Public Property accountType() As CDCAccountEnumType
            Get
                Return Me.accountTypeField
            End Get
            Set
                Me.accountTypeField = value
            End Set
        End Property
        
        Public Property accountLabel() As String
            Get
                Return Me.accountLabelField
            End Get
            Set
                Me.accountLabelField = value
            End Set
        End Property
        
        Public Property accountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
            End Set
        End Property
        
        Public Property accountCurrency() As String
            Get
                Return Me.accountCurrencyField
            End Get
            Set
                Me.accountCurrencyField = value
            End Set
        End Property
        
        Public Property ribKey() As String
            Get
                Return Me.ribKeyField
            End Get
            Set
                Me.ribKeyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Address in a namespace separate from the rest of the types. The XmlInclude attributes let an
    ''' element declared as AddressType carry either subclass, marked with xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressPostalType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressGeoType))>  _
    Public Class AddressType
        Inherits Object
        
        Private corporateNameField As String
        
        Private line3Field As String
        
        Private line4Field As String
        
        Private line5Field As String
        
        Private postalCodeField As String
        
        Private localityField As String
        
        Private countryField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property corporateName() As String
            Get
                Return Me.corporateNameField
            End Get
            Set
                Me.corporateNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property line3() As String
            Get
                Return Me.line3Field
            End Get
            Set
                Me.line3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property line4() As String
            Get
                Return Me.line4Field
            End Get
            Set
                Me.line4Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property line5() As String
            Get
                Return Me.line5Field
            End Get
            Set
                Me.line5Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property locality() As String
            Get
                Return Me.localityField
            End Get
            Set
                Me.localityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Adds no members. It differs from AddressType only by its XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
    Public Class AddressPostalType
        Inherits AddressType
    End Class

    ''' <summary>
    ''' Adds no members. It is the declared type of OfficeType.address, so office addresses
    ''' deserialize into it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
    Public Class AddressGeoType
        Inherits AddressType
    End Class

    ''' <summary>
    ''' One office in a getRIB reply, with its address and its accounts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")>  _
    Public Class OfficeType
        Inherits Object
        
        Private crpcenField As String
        
        Private officeNameField As String
        
        Private addressField As AddressGeoType
        
        Private accountField() As CDCAccountType
        
        Public Property crpcen() As String
            Get
                Return Me.crpcenField
            End Get
            Set
                Me.crpcenField = value
            End Set
        End Property
        
        Public Property officeName() As String
            Get
                Return Me.officeNameField
            End Get
            Set
                Me.officeNameField = value
            End Set
        End Property
        
        Public Property address() As AddressGeoType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each account is written as a repeated account element directly inside the office
        ''' element, with no wrapping element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("account")>  _
        Public Property account() As CDCAccountType()
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root of the reply. It is an anonymous XML type, so its element name comes from the return
    ''' attribute on getRIB.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.adsn.fr/rmn-rib/v1.0")>  _
    Public Class getRIBResponse
        Inherits Object
        
        Private officesField() As OfficeType
        
        ''' <summary>
        ''' Offices appear as office items inside an offices wrapper element. With IsNullable False,
        ''' an item that is Nothing is not written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("office", IsNullable:=false)>  _
        Public Property offices() As OfficeType()
            Get
                Return Me.officesField
            End Get
            Set
                Me.officesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for getRIBCompleted. They wrap the raw result array from the finished
    ''' InvokeAsync call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getRIBCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the invocation. Its first item is the response, and it is read
        ''' only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend scope means only code in this assembly, such as OngetRIBOperationCompleted,
        ''' creates these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As getRIBResponse
            Get
                ' Throws instead of returning when the call failed, wrapping Error, or when it was
                ' cancelled. Handlers should check Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),getRIBResponse)
            End Get
        End Property
    End Class

End Namespace
