' Four service client classes and a set of XML-serializable data classes for one web service. Each
' client wraps one service contract through ClientBase, which builds and owns the channel. Its
' convenience overload packs a header tENTETE and a payload into a request object and sends it
' through the contract method. It then copies the header from the reply back into the caller's
' ByRef variable and returns the reply's body part. The data classes (tDEM and its nested parts)
' carry the payload of the habilitation call: each property setter stores the value and raises
' PropertyChanged, and XmlElement Order attributes fix the element sequence on the wire.
Option Strict On
Option Explicit On


Namespace ServiceWebTitan
    
    ''' <summary>
    ''' Client for the pValidationVirement contract; because it both inherits ClientBase and
    ''' implements the contract, callers can hold it as the contract interface, and each instance
    ''' should be closed or aborted when done since ClientBase owns the underlying channel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pValidationVirementClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pValidationVirement)
        Implements ServiceReal.ServiceWebTitan.pValidationVirement
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract; ClientBase throws if configuration does
        ''' not resolve to a single matching endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint name in the configuration file, which supplies both
        ''' binding and address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours come from the named endpoint, while the string overrides its
        ''' configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all: binding and address are given in code, so this is the
        ''' form to use where no config file is available.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function oValidationVirement(ByVal request As ServiceReal.ServiceWebTitan.oValidationVirementRequest) As ServiceReal.ServiceWebTitan.oValidationVirementResponse Implements ServiceReal.ServiceWebTitan.pValidationVirement.oValidationVirement
            Return MyBase.Channel.oValidationVirement(request)
        End Function
        
        ''' <summary>
        ''' Convenience form: ENTETE goes out in the request and, on return, holds the header from
        ''' the reply, so pass a variable, not an expression, if the reply header is needed
        ''' afterwards.
        ''' </summary>
        Public Function oValidationVirement(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oValidationVirementRequest = New ServiceReal.ServiceWebTitan.oValidationVirementRequest()
            inValue.ENTETE = ENTETE
            inValue.VIREMENT = VIREMENT
            ' Calling through the interface cast reaches the message-level implementation rather
            ' than this overload, so the actual call happens only there.
            Dim retVal As ServiceReal.ServiceWebTitan.oValidationVirementResponse = CType(Me,ServiceReal.ServiceWebTitan.pValidationVirement).oValidationVirement(inValue)
            ' Only runs after a successful reply; if the call throws, the caller's ENTETE keeps
            ' the header it sent, but a reply without a header sets it to Nothing.
            ENTETE = retVal.ENTETE
            ' Only AVOPERE is returned; any other content of the response object is dropped by
            ' this overload.
            Return retVal.AVOPERE
        End Function
    End Class

    ''' <summary>
    ''' Client for the pClotureAffaire contract, same shape as the transfer-validation client but
    ''' carrying a tCLOTURE payload.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pClotureAffaireClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pClotureAffaire)
        Implements ServiceReal.ServiceWebTitan.pClotureAffaire
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function oClotureAffaire(ByVal request As ServiceReal.ServiceWebTitan.oClotureAffaireRequest) As ServiceReal.ServiceWebTitan.oClotureAffaireResponse Implements ServiceReal.ServiceWebTitan.pClotureAffaire.oClotureAffaire
            ' Forwards the request object unchanged; faults and communication errors from the
            ' channel propagate to the caller.
            Return MyBase.Channel.oClotureAffaire(request)
        End Function
        
        ''' <summary>
        ''' ENTETE is replaced by the reply header only when the call returns; the tAVOPERE part of
        ''' the reply is the result.
        ''' </summary>
        Public Function oClotureAffaire(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal CLOTURE As ServiceReal.ServiceWebTitan.tCLOTURE) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oClotureAffaireRequest = New ServiceReal.ServiceWebTitan.oClotureAffaireRequest()
            inValue.ENTETE = ENTETE
            inValue.CLOTURE = CLOTURE
            ' The interface cast routes the call to the message-level method above, which uses the
            ' channel.
            Dim retVal As ServiceReal.ServiceWebTitan.oClotureAffaireResponse = CType(Me,ServiceReal.ServiceWebTitan.pClotureAffaire).oClotureAffaire(inValue)
            ENTETE = retVal.ENTETE
            Return retVal.AVOPERE
        End Function
    End Class
    
    ''' <summary>
    ''' Body of a habilitation request: an information block plus a list of keys, serialized in the
    ''' namespace named on XmlType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tDEM
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written first (Order 0); when Nothing, XmlSerializer omits the element rather than
        ''' writing an empty one.
        ''' </summary>
        Private iNFODEMField As tDEMINFODEM
        
        ''' <summary>
        ''' Serialized as a REFDEM wrapper containing one CLEDEM element per entry; with IsNullable
        ''' false, Nothing entries in the array are skipped instead of written as nil elements.
        ''' </summary>
        Private rEFDEMField() As tDEMCLEDEM
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property INFODEM() As tDEMINFODEM
            Get
                Return Me.iNFODEMField
            End Get
            Set
                ' The event fires on every assignment, even when the new value equals the old one.
                Me.iNFODEMField = value
                Me.RaisePropertyChanged("INFODEM")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("CLEDEM", IsNullable:=false)>  _
        Public Property REFDEM() As tDEMCLEDEM()
            Get
                Return Me.rEFDEMField
            End Get
            Set
                ' Only reassigning the array raises the event; changing an element in place does
                ' not notify listeners.
                Me.rEFDEMField = value
                Me.RaisePropertyChanged("REFDEM")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners see only the property name; the new value must be read back from the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the check and the call cannot cause a null invocation.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the setter just stores the value.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tDEMINFODEM
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Anonymous type: the schema defines this type inline inside the INFODEM element of tDEM,
        ''' so it has no named XML type of its own.
        ''' </summary>
        Private tYPEDEMField As tTYPEDEM
        
        ''' <summary>
        ''' Second child element (Order 1), written after TYPEDEM.
        ''' </summary>
        Private iDDEMField As tIDDEM
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TYPEDEM() As tTYPEDEM
            Get
                Return Me.tYPEDEMField
            End Get
            Set
                Me.tYPEDEMField = value
                Me.RaisePropertyChanged("TYPEDEM")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDDEM() As tIDDEM
            Get
                Return Me.iDDEMField
            End Get
            Set
                Me.iDDEMField = value
                Me.RaisePropertyChanged("IDDEM")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tDEMCLEDEM
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One key of the request: a name, a key type and the key's value block, written in that
        ''' order.
        ''' </summary>
        Private nOMCLEDEMField As String
        
        Private tYPECLEDEMField As tTYPECLEDEM
        
        ''' <summary>
        ''' Holds the actual key values; which of its fields are meaningful presumably depends on
        ''' TYPECLEDEM, but nothing here enforces it.
        ''' </summary>
        Private vCLEDEMField As tDEMCLEDEMVCLEDEM
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NOMCLEDEM() As String
            Get
                Return Me.nOMCLEDEMField
            End Get
            Set
                Me.nOMCLEDEMField = value
                Me.RaisePropertyChanged("NOMCLEDEM")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TYPECLEDEM() As tTYPECLEDEM
            Get
                Return Me.tYPECLEDEMField
            End Get
            Set
                Me.tYPECLEDEMField = value
                Me.RaisePropertyChanged("TYPECLEDEM")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property VCLEDEM() As tDEMCLEDEMVCLEDEM
            Get
                Return Me.vCLEDEMField
            End Get
            Set
                Me.vCLEDEMField = value
                Me.RaisePropertyChanged("VCLEDEM")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tDEMCLEDEMVCLEDEM
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type and can never be Nothing, so XmlSerializer relies on the matching
        ''' Specified flag to decide whether the element is written.
        ''' </summary>
        Private dTDEBField As Date
        
        ''' <summary>
        ''' XmlSerializer writes DTDEB only when this is True, and sets it to True when DTDEB is
        ''' read from XML; for example, assigning DTDEB while leaving this False sends no start
        ''' date.
        ''' </summary>
        Private dTDEBFieldSpecified As Boolean
        
        Private dTFINField As Date
        
        Private dTFINFieldSpecified As Boolean
        
        Private cPTEField As tCPT
        
        Private dEVISEField As String
        
        Private rEFVIRTField As tREFVIRT
        
        Private rEFCLOTField As tREFCLOT
        
        Private rEFOUVField As tREFOUV
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=0)>  _
        Public Property DTDEB() As Date
            Get
                Return Me.dTDEBField
            End Get
            Set
                ' Assigning the date does not set DTDEBSpecified; a caller must set both for the
                ' value to be sent.
                Me.dTDEBField = value
                Me.RaisePropertyChanged("DTDEB")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTDEBSpecified() As Boolean
            Get
                Return Me.dTDEBFieldSpecified
            End Get
            Set
                ' Raises its own notification name, separate from the date's, so listeners
                ' watching DTDEB are not told when the flag alone changes.
                Me.dTDEBFieldSpecified = value
                Me.RaisePropertyChanged("DTDEBSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DTFIN() As Date
            Get
                ' DataType "date" means only the day part is written, so any time of day in the
                ' value is lost on the wire.
                Return Me.dTFINField
            End Get
            Set
                ' Same rule as DTDEB: the value reaches the XML only when DTFINSpecified is also
                ' True.
                Me.dTFINField = value
                Me.RaisePropertyChanged("DTFIN")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTFINSpecified() As Boolean
            Get
                Return Me.dTFINFieldSpecified
            End Get
            Set
                ' Cleared after deserialization when the reply had no end date, in which case
                ' DTFIN holds the default Date value.
                Me.dTFINFieldSpecified = value
                Me.RaisePropertyChanged("DTFINSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CPTE() As tCPT
            Get
                ' Reference type, so no Specified flag is needed: Nothing means the element is
                ' omitted.
                Return Me.cPTEField
            End Get
            Set
                Me.cPTEField = value
                Me.RaisePropertyChanged("CPTE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DEVISE() As String
            Get
                ' Plain string, written as-is with no check of its content; Nothing omits the
                ' element.
                Return Me.dEVISEField
            End Get
            Set
                Me.dEVISEField = value
                Me.RaisePropertyChanged("DEVISE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property REFVIRT() As tREFVIRT
            Get
                ' Orders 4 to 6 place REFVIRT, REFCLOT and REFOUV last; XmlSerializer requires
                ' every serialized member of a class to carry an Order once any does, so a new
                ' property here needs one too.
                Return Me.rEFVIRTField
            End Get
            Set
                Me.rEFVIRTField = value
                Me.RaisePropertyChanged("REFVIRT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property REFCLOT() As tREFCLOT
            Get
                ' Omitted from the XML when Nothing, like the other reference-typed parts.
                Return Me.rEFCLOTField
            End Get
            Set
                Me.rEFCLOTField = value
                Me.RaisePropertyChanged("REFCLOT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property REFOUV() As tREFOUV
            Get
                ' Last element of the value block (Order 6).
                Return Me.rEFOUVField
            End Get
            Set
                Me.rEFOUVField = value
                Me.RaisePropertyChanged("REFOUV")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' No listener means no allocation of event arguments for this assignment.
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Client for the pHabilitation contract; unlike the other clients, its convenience overload
    ''' sends a tDEM and returns a tMSG.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pHabilitationClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pHabilitation)
        Implements ServiceReal.ServiceWebTitan.pHabilitation
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function oHabilitation(ByVal request As ServiceReal.ServiceWebTitan.oHabilitationRequest) As ServiceReal.ServiceWebTitan.oHabilitationResponse Implements ServiceReal.ServiceWebTitan.pHabilitation.oHabilitation
            ' Passes the request straight to the channel; the DEM payload travels inside the
            ' request object built by the overload below.
            Return MyBase.Channel.oHabilitation(request)
        End Function
        
        ''' <summary>
        ''' The tDEM argument is sent as given, so its REFDEM list and Specified flags must already
        ''' be set before the call.
        ''' </summary>
        Public Function oHabilitation(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM) As ServiceReal.ServiceWebTitan.tMSG
            Dim inValue As ServiceReal.ServiceWebTitan.oHabilitationRequest = New ServiceReal.ServiceWebTitan.oHabilitationRequest()
            inValue.ENTETE = ENTETE
            inValue.DEM = DEM
            Dim retVal As ServiceReal.ServiceWebTitan.oHabilitationResponse = CType(Me,ServiceReal.ServiceWebTitan.pHabilitation).oHabilitation(inValue)
            ' ENTETE is replaced by the reply header only after a reply arrives; a thrown
            ' exception leaves the caller's header as it was.
            ENTETE = retVal.ENTETE
            ' The tMSG part of the reply is the result; nothing else from the response reaches the
            ' caller.
            Return retVal.MSG
        End Function
    End Class

    ''' <summary>
    ''' Client for the pValidationVirementMulti contract; its overloads mirror
    ''' pValidationVirementClient but use distinct request and response types, so the two cannot be
    ''' swapped.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pValidationVirementMultiClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pValidationVirementMulti)
        Implements ServiceReal.ServiceWebTitan.pValidationVirementMulti
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function oValidationVirementMulti(ByVal request As ServiceReal.ServiceWebTitan.oValidationVirementMultiRequest) As ServiceReal.ServiceWebTitan.oValidationVirementMultiResponse Implements ServiceReal.ServiceWebTitan.pValidationVirementMulti.oValidationVirementMulti
            ' The channel is created by ClientBase on first use, so configuration or address
            ' errors surface here rather than in the constructor.
            Return MyBase.Channel.oValidationVirementMulti(request)
        End Function
        
        ''' <summary>
        ''' Same tENTETE and tVIREMENT inputs and tAVOPERE result as the single-transfer validation,
        ''' sent through the multi contract.
        ''' </summary>
        Public Function oValidationVirementMulti(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal VIREMENT As ServiceReal.ServiceWebTitan.tVIREMENT) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oValidationVirementMultiRequest = New ServiceReal.ServiceWebTitan.oValidationVirementMultiRequest()
            inValue.ENTETE = ENTETE
            inValue.VIREMENT = VIREMENT
            ' The interface cast reaches the message-level method, which is the only path to the
            ' channel.
            Dim retVal As ServiceReal.ServiceWebTitan.oValidationVirementMultiResponse = CType(Me,ServiceReal.ServiceWebTitan.pValidationVirementMulti).oValidationVirementMulti(inValue)
            ENTETE = retVal.ENTETE
            ' The reply header has already been copied into ENTETE at this point; only AVOPERE is
            ' handed back.
            Return retVal.AVOPERE
        End Function
    End Class
End Namespace
