' Provides a SOAP client and the XML types it exchanges to look up offices and their bank accounts
' from search criteria. A caller fills an IbanCriteriaType and sends it through
' IbanRmnService.getIban, which blocks, or through the BegingetIban/EndgetIban pair, or through
' getIbanAsync, which reports back by the getIbanCompleted event. Each way returns a
' getIbanResponse holding OfficeType entries, each with an AddressGeoType address and AccountType
' records. The constructor may apply a local proxy and takes its endpoint from ModUtile.GetConfig.
' The shadowed Url and UseDefaultCredentials properties share a flag that decides whether default
' credentials are switched off when the endpoint moves away from a local host.
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace WSIban
''' <summary>
''' The binding attribute names the SOAP binding this client speaks. XmlInclude of AddressType lets
''' the message serializer handle address elements, including the derived address types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="IbanRmnBinding", [Namespace]:="http://www.services-adsn.fr/rmn-iban/v1.0"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressType))>  _
Public Class IbanRmnService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Delegate created on the first getIbanAsync call and reused by later ones; InvokeAsync posts
    ''' each completion through it to OngetIbanOperationCompleted.
    ''' </summary>
    Private getIbanOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Becomes True once credentials are chosen through the shadowed UseDefaultCredentials or the
    ''' endpoint is remote. While it is False, the Url setter may turn default credentials off when
    ''' leaving a local endpoint.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    Public Sub New()
        MyBase.New
		' When Asp.ModTools.UtiliseProxyLocal returns True, the proxy from GetProxyLocal is used
		' for every call made by this instance.
		If Asp.ModTools.UtiliseProxyLocal() = True Then
			Proxy = Asp.ModTools.GetProxyLocal()
		End If
		' Timeout is in milliseconds: 400000 lets each synchronous call wait up to 400 seconds
		' before failing.
		Me.Timeout = 400000
		' Assigns through the shadowed Url setter below, so its credential check also runs for
		' this first address.
		Url = ModUtile.GetConfig("IbanService2009")
		' For a local-host endpoint, default credentials are switched on and the flag is then
		' reset to False. The reset must come second because the shadowed UseDefaultCredentials
		' setter has just set the flag True, and a True flag would stop a later Url change from
		' switching the credentials back off.
		If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
			Me.UseDefaultCredentials = true
			Me.useDefaultCredentialsSetExplicitly = false
		Else
			' A remote endpoint counts as an explicit credential choice, so later Url changes
			' leave UseDefaultCredentials alone.
			Me.useDefaultCredentialsSetExplicitly = true
		End If
    End Sub
    
	Public Shadows Property Url() As String
		Get
			Return MyBase.Url
		End Get
		Set
			' Default credentials are dropped only when all three hold: the current address is
			' local, nobody chose credentials explicitly, and the new address is not local. For
			' example, moving from localhost port 8080 to a remote host turns them off, while
			' moving to localhost port 9000 keeps them.
			If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
						AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
						AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
				' MyBase is used instead of the shadowed property so the explicit-choice flag
				' stays False.
				MyBase.UseDefaultCredentials = false
			End If
			MyBase.Url = value
		End Set
	End Property
	
	Public Shadows Property UseDefaultCredentials() As Boolean
		Get
			Return MyBase.UseDefaultCredentials
		End Get
		Set
			' Any assignment here records an explicit choice, which the Url setter then leaves
			' untouched.
			MyBase.UseDefaultCredentials = value
			Me.useDefaultCredentialsSetExplicitly = true
		End Set
	End Property
    
    ''' <summary>
    ''' Raised once for each getIbanAsync call when it ends, whether it succeeded, failed or was
    ''' cancelled.
    ''' </summary>
    Public Event getIbanCompleted As getIbanCompletedEventHandler
    
    ''' <summary>
    ''' With the Bare parameter style the criteria object itself is the request body element and the
    ''' getIbanResponse element is the reply. Invoke returns the decoded body parts, whose first
    ''' item is the response.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn://#getIban", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
    Public Function getIban(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.adsn.fr/rmn-iban/v1.0")> ByVal getIbanRequest As IbanCriteriaType) As <System.Xml.Serialization.XmlElementAttribute("getIbanResponse", [Namespace]:="http://www.adsn.fr/rmn-iban/v1.0")> getIbanResponse
        Dim results() As Object = Me.Invoke("getIban", New Object() {getIbanRequest})
        Return CType(results(0),getIbanResponse)
    End Function
    
    ''' <summary>
    ''' Starts the same call without blocking. The returned IAsyncResult must be passed to
    ''' EndgetIban, which yields the response or rethrows the call's failure.
    ''' </summary>
    Public Function BegingetIban(ByVal getIbanRequest As IbanCriteriaType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("getIban", New Object() {getIbanRequest}, callback, asyncState)
    End Function
    
    Public Function EndgetIban(ByVal asyncResult As System.IAsyncResult) As getIbanResponse
        ' EndInvoke waits for the call to finish if it is still running, then returns the decoded
        ' body parts.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),getIbanResponse)
    End Function
    
    Public Overloads Sub getIbanAsync(ByVal getIbanRequest As IbanCriteriaType)
        ' Passes Nothing as user state, so completions of this overload cannot be told apart by
        ' UserState.
        Me.getIbanAsync(getIbanRequest, Nothing)
    End Sub
    
    Public Overloads Sub getIbanAsync(ByVal getIbanRequest As IbanCriteriaType, ByVal userState As Object)
        ' The callback is built once and kept in getIbanOperationCompleted for every later async
        ' call.
        If (Me.getIbanOperationCompleted Is Nothing) Then
            Me.getIbanOperationCompleted = AddressOf Me.OngetIbanOperationCompleted
        End If
        ' userState travels to the completion event and is also the key CancelAsync uses to find
        ' this call.
        Me.InvokeAsync("getIban", New Object() {getIbanRequest}, Me.getIbanOperationCompleted, userState)
    End Sub
    
    Private Sub OngetIbanOperationCompleted(ByVal arg As Object)
        ' getIbanCompletedEvent is the hidden backing field VB creates for the event. It is
        ' Nothing when no handler is attached, and in that case the result is dropped.
        If (Not (Me.getIbanCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied into getIbanCompletedEventArgs,
            ' whose Result throws if the call failed or was cancelled.
            RaiseEvent getIbanCompleted(Me, New getIbanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels the pending getIbanAsync call started with the same userState.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Returns True only for an absolute URI whose host is localhost, compared without case, and
    ''' whose port is 1024 or higher. For example, LOCALHOST on port 8080 gives True, while
    ''' localhost on port 80 or any other host gives False. Nothing or an empty string returns False
    ''' before parsing, and any other text that is not an absolute URI makes the Uri constructor
    ''' throw.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Search criteria sent as the getIban request body. String members marked IsNullable True are
''' written as nil elements when Nothing, while manufacturer, which lacks that flag, is left out.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-iban/v1.0")>  _
Public Class IbanCriteriaType
    
    Private manufacturerField As String
    
    Private crpcenField As String
    
    Private officeNameField As String
    
    ''' <summary>
    ''' accountType is written only when accountTypeSpecified is True; if that is True and the value
    ''' is Nothing, the element is sent as nil.
    ''' </summary>
    Private accountTypeField As System.Nullable(Of AccountEnumType)
    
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
    Public Property accountType() As System.Nullable(Of AccountEnumType)
        Get
            Return Me.accountTypeField
        End Get
        Set
            Me.accountTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not serialized itself. The serializer reads it to decide whether accountType is emitted and
    ''' sets it when reading.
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
''' One bank account returned for an office. accountType is a non-nullable enum, so it is always
''' written, and an unset one carries the enum's zero value. Only accountIbanBic is sent as nil when
''' Nothing; the other strings are simply omitted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-iban/v1.0")>  _
Public Class AccountType
    
    Private accountTypeField As AccountEnumType
    
    Private accountLabelField As String
    
    Private accountBankCodeField As String
    
    Private accountCounterCodeField As String
    
    Private accountNumberField As String
    
    Private accountRibKeyField As String
    
    Private accountCurrencyField As String
    
    Private accountIbanDecompositionField As String
    
    Private accountIbanBicField As String
    
    Public Property accountType() As AccountEnumType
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
    
    Public Property accountBankCode() As String
        Get
            Return Me.accountBankCodeField
        End Get
        Set
            Me.accountBankCodeField = value
        End Set
    End Property
    
    Public Property accountCounterCode() As String
        Get
            Return Me.accountCounterCodeField
        End Get
        Set
            Me.accountCounterCodeField = value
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
    
    Public Property accountRibKey() As String
        Get
            Return Me.accountRibKeyField
        End Get
        Set
            Me.accountRibKeyField = value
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
    
    Public Property accountIbanDecomposition() As String
        Get
            Return Me.accountIbanDecompositionField
        End Get
        Set
            Me.accountIbanDecompositionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property accountIbanBic() As String
        Get
            Return Me.accountIbanBicField
        End Get
        Set
            Me.accountIbanBicField = value
        End Set
    End Property
End Class

''' <summary>
''' Base address shape. The XmlInclude attributes let the serializer read and write
''' AddressPostalType and AddressGeoType through a base-typed reference, tagging them with xsi:type.
''' The address types use a different XML namespace from the criteria and account types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressPostalType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(AddressGeoType)),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
Public Class AddressType
    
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
''' Adds no members, so it differs from AddressType only by its XML type name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
Public Class AddressPostalType
    Inherits AddressType
End Class

''' <summary>
''' Also adds no members; OfficeType.address is declared with this type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/notariat/v1.0")>  _
Public Class AddressGeoType
    Inherits AddressType
End Class

''' <summary>
''' One office in a getIban response. XmlElement on account flattens it, so its entries appear as
''' repeated account elements directly inside the office with no wrapper.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-iban/v1.0")>  _
Public Class OfficeType
    
    Private crpcenField As String
    
    Private officeNameField As String
    
    Private addressField As AddressGeoType
    
    Private accountField() As AccountType
    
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
    
    <System.Xml.Serialization.XmlElementAttribute("account")>  _
    Public Property account() As AccountType()
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
End Class

''' <summary>
''' Declared as an anonymous type, so the response element has no named schema type. offices is
''' wrapped in an offices element holding one office element per entry, unlike the flattened
''' OfficeType.account.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
 System.Serializable(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.adsn.fr/rmn-iban/v1.0", AnonymousType:=true)>  _
Public Class getIbanResponse
    
    Private officesField() As OfficeType
    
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getIbanCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Decoded body parts of the completed call; the first item is the response.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' RaiseExceptionIfNecessary runs before the cast: it throws a TargetInvocationException
    ''' wrapping Error when the call failed, or an InvalidOperationException when it was cancelled.
    ''' Check Error and Cancelled before reading Result.
    ''' </summary>
    Public ReadOnly Property Result() As getIbanResponse
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),getIbanResponse)
        End Get
    End Property
End Class

End Namespace
