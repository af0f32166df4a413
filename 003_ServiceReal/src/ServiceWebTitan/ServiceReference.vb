' Declares XML-serializable data types for the tEXTRAIT reply and WCF client proxies for five
' service operations, each of which sends and receives a tENTETE header. A caller builds a client
' through one of the ClientBase constructors and calls the short overload. That overload wraps the
' header and body in a request message and sends it through the channel. It then copies the
' reply's header back into the caller's ByRef argument and returns the reply body. tEXTRAIT
' carries an array of tEXTRAITLIGNE rows, and both types raise PropertyChanged from every setter,
' so bindings also see values assigned while XmlSerializer fills an object from XML.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports ServiceReal.ServiceWebTitan

Namespace ServiceWebTitan
    
    ''' <summary>
    ''' XmlType puts this type's elements in the namespace given here, so changing that string stops
    ''' the serializer from matching the service's XML. The Order values 0 to 8 fix the element
    ''' sequence written and expected. Once Order is set on one member, XmlSerializer requires it on
    ''' every serialized member, so any new property needs its own Order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tEXTRAIT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No backing field has an initializer, so a new instance holds Date.MinValue for Dates, 0
        ''' for Decimals and Nothing for strings, CPTREL and LIGNES until a setter or the serializer
        ''' assigns them.
        ''' </summary>
        Private tIMESTAMPField As Date
        
        Private dTDEBField As Date
        
        Private dTFINField As Date
        
        Private dEVISEField As String
        
        Private sOLDEDEBField As Decimal
        
        Private sOLDEFINField As Decimal
        
        Private nBOPEField As String
        
        Private cPTRELField As tCPT
        
        Private lIGNESField() As tEXTRAITLIGNE
        
        ''' <summary>
        ''' With no DataType, this Date is written as xs:dateTime and keeps its time of day, unlike
        ''' DTDEB and DTFIN.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TIMESTAMP() As Date
            Get
                Return Me.tIMESTAMPField
            End Get
            Set
                Me.tIMESTAMPField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because the setter does no comparison.
                Me.RaisePropertyChanged("TIMESTAMP")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar day, so a value holding a time of day comes back
        ''' at midnight after a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=1)>  _
        Public Property DTDEB() As Date
            Get
                Return Me.dTDEBField
            End Get
            Set
                Me.dTDEBField = value
                Me.RaisePropertyChanged("DTDEB")
            End Set
        End Property
        
        ''' <summary>
        ''' Same date-only rule as DTDEB; nothing here checks how the two dates relate to each
        ''' other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=2)>  _
        Public Property DTFIN() As Date
            Get
                Return Me.dTFINField
            End Get
            Set
                Me.dTFINField = value
                Me.RaisePropertyChanged("DTFIN")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing string is left out of the XML instead of being written as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set
                Me.dEVISEField = value
                Me.RaisePropertyChanged("DEVISE")
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal maps to xs:decimal, so the amount is held in base ten rather than in binary
        ''' floating point.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property SOLDEDEB() As Decimal
            Get
                Return Me.sOLDEDEBField
            End Get
            Set
                Me.sOLDEDEBField = value
                Me.RaisePropertyChanged("SOLDEDEB")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SOLDEFIN() As Decimal
            Get
                Return Me.sOLDEFINField
            End Get
            Set
                Me.sOLDEFINField = value
                Me.RaisePropertyChanged("SOLDEFIN")
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a String although the schema type is nonNegativeInteger, so a value such as "12"
        ''' round-trips as text, and this setter does no arithmetic or range check.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=6)>  _
        Public Property NBOPE() As String
            Get
                Return Me.nBOPEField
            End Get
            Set
                Me.nBOPEField = value
                Me.RaisePropertyChanged("NBOPE")
            End Set
        End Property
        
        ''' <summary>
        ''' When this reference is Nothing, the CPTREL element is not written; after reading XML
        ''' without it, the property stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CPTREL() As tCPT
            Get
                Return Me.cPTRELField
            End Get
            Set
                Me.cPTRELField = value
                Me.RaisePropertyChanged("CPTREL")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a LIGNES wrapper element with one LIGNE child per array entry. IsNullable
        ''' false means a Nothing entry is skipped rather than written as nil. An empty array yields
        ''' an empty wrapper, while a Nothing array writes no wrapper at all, so readers must check
        ''' for Nothing before iterating.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=8),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LIGNE", IsNullable:=false)>  _
        Public Property LIGNES() As tEXTRAITLIGNE()
            Get
                Return Me.lIGNESField
            End Get
            Set
                Me.lIGNESField = value
                ' Only replacing the whole array raises LIGNES here; changing an element in place,
                ' or a property of a row, raises nothing on this object.
                Me.RaisePropertyChanged("LIGNES")
            End Set
        End Property
        
        ''' <summary>
        ''' Any listener sees the property name as a string, which must stay equal to the property's
        ''' own name for bindings to update.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent with no attached handlers does nothing, so no null check
            ' is needed before raising.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' AnonymousType declares this XML type without a name of its own, defined inline under each
    ''' LIGNE element. Order runs 0 to 18 and fixes the child sequence inside every LIGNE.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tEXTRAITLIGNE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Like tEXTRAIT, fields start at their type defaults, so an unread Decimal reads 0 and an
        ''' unread Date reads Date.MinValue; neither can be told apart from a sent value of the same
        ''' size.
        ''' </summary>
        Private cOPIField As String
        
        Private cOPIBQField As String
        
        Private cOMREJField As String
        
        Private nUMECRField As String
        
        Private iEXOCPTField As String
        
        Private iINDISPField As String
        
        Private dTECRField As Date
        
        Private dTVALField As Date
        
        Private sENSField As tSENS
        
        Private mNTField As Decimal
        
        Private dEVISEField As String
        
        Private lIBSField() As tLIB
        
        Private nOMCTPField As String
        
        Private nOMDOINITField As String
        
        Private nOMBENEFULTField As String
        
        Private nATVIRField As tNATVIR
        
        Private cATVIRField As tCATVIR
        
        Private iDCREANCIERSEPAField As String
        
        Private iDMANDATField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property COPI() As String
            Get
                Return Me.cOPIField
            End Get
            Set
                Me.cOPIField = value
                Me.RaisePropertyChanged("COPI")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property COPIBQ() As String
            Get
                Return Me.cOPIBQField
            End Get
            Set
                Me.cOPIBQField = value
                Me.RaisePropertyChanged("COPIBQ")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property COMREJ() As String
            Get
                Return Me.cOMREJField
            End Get
            Set
                Me.cOMREJField = value
                Me.RaisePropertyChanged("COMREJ")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property NUMECR() As String
            Get
                Return Me.nUMECRField
            End Get
            Set
                Me.nUMECRField = value
                Me.RaisePropertyChanged("NUMECR")
            End Set
        End Property
        
        ''' <summary>
        ''' The schema type is integer but the value is held as a String, so any length of digits
        ''' passes through unchanged and no numeric parsing happens in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=4)>  _
        Public Property IEXOCPT() As String
            Get
                Return Me.iEXOCPTField
            End Get
            Set
                Me.iEXOCPTField = value
                Me.RaisePropertyChanged("IEXOCPT")
            End Set
        End Property
        
        ''' <summary>
        ''' Same String-for-integer mapping as IEXOCPT.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=5)>  _
        Public Property IINDISP() As String
            Get
                Return Me.iINDISPField
            End Get
            Set
                Me.iINDISPField = value
                Me.RaisePropertyChanged("IINDISP")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only, so any time of day set here is lost on serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=6)>  _
        Public Property DTECR() As Date
            Get
                Return Me.dTECRField
            End Get
            Set
                Me.dTECRField = value
                Me.RaisePropertyChanged("DTECR")
            End Set
        End Property
        
        ''' <summary>
        ''' Also date-only; DTVAL and DTECR are separate values and nothing here keeps them in any
        ''' order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=7)>  _
        Public Property DTVAL() As Date
            Get
                Return Me.dTVALField
            End Get
            Set
                Me.dTVALField = value
                Me.RaisePropertyChanged("DTVAL")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property SENS() As tSENS
            Get
                Return Me.sENSField
            End Get
            Set
                Me.sENSField = value
                Me.RaisePropertyChanged("SENS")
            End Set
        End Property
        
        ''' <summary>
        ''' The amount is a plain Decimal; its direction is held separately in SENS, and nothing
        ''' here ties the two together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property MNT() As Decimal
            Get
                Return Me.mNTField
            End Get
            Set
                Me.mNTField = value
                Me.RaisePropertyChanged("MNT")
            End Set
        End Property
        
        ''' <summary>
        ''' Each row carries its own DEVISE, separate from tEXTRAIT.DEVISE; nothing here checks that
        ''' the two agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set
                Me.dEVISEField = value
                Me.RaisePropertyChanged("DEVISE")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a LIBS wrapper holding one LIB element per non-Nothing entry; a Nothing array
        ''' drops the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=false)>  _
        Public Property LIBS() As tLIB()
            Get
                Return Me.lIBSField
            End Get
            Set
                Me.lIBSField = value
                Me.RaisePropertyChanged("LIBS")
            End Set
        End Property
        
        ''' <summary>
        ''' The name strings that follow are free text with no length or content checks in this
        ''' class; each is omitted from the XML when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property NOMCTP() As String
            Get
                Return Me.nOMCTPField
            End Get
            Set
                Me.nOMCTPField = value
                Me.RaisePropertyChanged("NOMCTP")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property NOMDOINIT() As String
            Get
                Return Me.nOMDOINITField
            End Get
            Set
                Me.nOMDOINITField = value
                Me.RaisePropertyChanged("NOMDOINIT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property NOMBENEFULT() As String
            Get
                Return Me.nOMBENEFULTField
            End Get
            Set
                Me.nOMBENEFULTField = value
                Me.RaisePropertyChanged("NOMBENEFULT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property NATVIR() As tNATVIR
            Get
                Return Me.nATVIRField
            End Get
            Set
                Me.nATVIRField = value
                Me.RaisePropertyChanged("NATVIR")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property CATVIR() As tCATVIR
            Get
                Return Me.cATVIRField
            End Get
            Set
                Me.cATVIRField = value
                Me.RaisePropertyChanged("CATVIR")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing value omits the element, so optional identifiers never appear as empty tags.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property IDCREANCIERSEPA() As String
            Get
                Return Me.iDCREANCIERSEPAField
            End Get
            Set
                Me.iDCREANCIERSEPAField = value
                Me.RaisePropertyChanged("IDCREANCIERSEPA")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property IDMANDAT() As String
            Get
                Return Me.iDMANDATField
            End Get
            Set
                Me.iDMANDATField = value
                Me.RaisePropertyChanged("IDMANDAT")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise the event for its own members; each setter in
        ''' this class passes its property name literally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase(Of pExtraitCompte) builds a channel that implements the contract, creating it on
    ''' first use of Channel and reusing it for later calls. After a communication fault the channel
    ''' cannot be reused, so the caller should Abort rather than Close a faulted instance and then
    ''' create a new client.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pExtraitCompteClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pExtraitCompte)
        Implements ServiceReal.ServiceWebTitan.pExtraitCompte
        
        ''' <summary>
        ''' Uses the one client endpoint in configuration for this contract; ClientBase throws if
        ''' there is none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks a configured endpoint by its name, taking binding and address from that entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding and settings but sends to the given address string
        ''' instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, since the binding and address are supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this request-object overload from IntelliSense by
        ''' default. It forwards the message unchanged, and channel exceptions such as faults,
        ''' timeouts or communication errors reach the caller as thrown.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function oExtraitCompte(ByVal request As ServiceReal.ServiceWebTitan.oExtraitCompteRequest) As ServiceReal.ServiceWebTitan.oExtraitCompteResponse Implements ServiceReal.ServiceWebTitan.pExtraitCompte.oExtraitCompte
            Return MyBase.Channel.oExtraitCompte(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload that takes the header ByRef and the body separately, so the caller
        ''' never builds the request message itself.
        ''' </summary>
        Public Function oExtraitCompte(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM) As ServiceReal.ServiceWebTitan.tEXTRAIT
            Dim inValue As ServiceReal.ServiceWebTitan.oExtraitCompteRequest = New ServiceReal.ServiceWebTitan.oExtraitCompteRequest()
            inValue.ENTETE = ENTETE
            inValue.DEM = DEM
            ' The cast to the interface calls the request-object implementation above instead of
            ' resolving back to this overload.
            Dim retVal As ServiceReal.ServiceWebTitan.oExtraitCompteResponse = CType(Me, ServiceReal.ServiceWebTitan.pExtraitCompte).oExtraitCompte(inValue)
            ' The caller's header is replaced with the reply's only after the call returns; if it
            ' throws, ENTETE keeps what the caller passed in.
            ENTETE = retVal.ENTETE
            Return retVal.EXTRAIT
        End Function
    End Class
    
    ''' <summary>
    ''' Same ClientBase pattern as pExtraitCompteClient, bound to the pAvisOpere contract, with the
    ''' same one-channel-per-instance lifecycle.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pAvisOpereClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pAvisOpere)
        Implements ServiceReal.ServiceWebTitan.pAvisOpere
        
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
        Public Function oAvisOpere(ByVal request As ServiceReal.ServiceWebTitan.oAvisOpereRequest) As ServiceReal.ServiceWebTitan.oAvisOpereResponse Implements ServiceReal.ServiceWebTitan.pAvisOpere.oAvisOpere
            Return MyBase.Channel.oAvisOpere(request)
        End Function
        
        ''' <summary>
        ''' Sends a tDEM body and returns the reply's AVOPERE as a tAVOPERE, updating ENTETE in
        ''' place as in the other wrappers.
        ''' </summary>
        Public Function oAvisOpere(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oAvisOpereRequest = New ServiceReal.ServiceWebTitan.oAvisOpereRequest()
            inValue.ENTETE = ENTETE
            inValue.DEM = DEM
            ' The interface cast routes the call through the channel-backed request-object member,
            ' not this overload.
            Dim retVal As ServiceReal.ServiceWebTitan.oAvisOpereResponse = CType(Me, ServiceReal.ServiceWebTitan.pAvisOpere).oAvisOpere(inValue)
            ENTETE = retVal.ENTETE
            Return retVal.AVOPERE
        End Function
    End Class
    
    ''' <summary>
    ''' Same client shape for pEtatClotAffaire; its reply is read through the same tAVOPERE type
    ''' that pAvisOpereClient returns.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pEtatClotAffaireClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pEtatClotAffaire)
        Implements ServiceReal.ServiceWebTitan.pEtatClotAffaire
        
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
        Public Function oEtatClotAffaire(ByVal request As ServiceReal.ServiceWebTitan.oEtatClotAffaireRequest) As ServiceReal.ServiceWebTitan.oEtatClotAffaireResponse Implements ServiceReal.ServiceWebTitan.pEtatClotAffaire.oEtatClotAffaire
            Return MyBase.Channel.oEtatClotAffaire(request)
        End Function
        
        ''' <summary>
        ''' Only the reply header and AVOPERE are passed back to the caller; any other member of the
        ''' response message is not surfaced by this overload.
        ''' </summary>
        Public Function oEtatClotAffaire(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oEtatClotAffaireRequest = New ServiceReal.ServiceWebTitan.oEtatClotAffaireRequest()
            inValue.ENTETE = ENTETE
            inValue.DEM = DEM
            Dim retVal As ServiceReal.ServiceWebTitan.oEtatClotAffaireResponse = CType(Me, ServiceReal.ServiceWebTitan.pEtatClotAffaire).oEtatClotAffaire(inValue)
            ENTETE = retVal.ENTETE
            Return retVal.AVOPERE
        End Function
    End Class
    
    ''' <summary>
    ''' Client for pEtatOuvertureCompte; it follows the same constructor set and wrapper steps, and
    ''' also returns tAVOPERE.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pEtatOuvertureCompteClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pEtatOuvertureCompte)
        Implements ServiceReal.ServiceWebTitan.pEtatOuvertureCompte
        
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
        Public Function oEtatOuvertureCompte(ByVal request As ServiceReal.ServiceWebTitan.oEtatOuvertureCompteRequest) As ServiceReal.ServiceWebTitan.oEtatOuvertureCompteResponse Implements ServiceReal.ServiceWebTitan.pEtatOuvertureCompte.oEtatOuvertureCompte
            Return MyBase.Channel.oEtatOuvertureCompte(request)
        End Function
        
        Public Function oEtatOuvertureCompte(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal DEM As ServiceReal.ServiceWebTitan.tDEM) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oEtatOuvertureCompteRequest = New ServiceReal.ServiceWebTitan.oEtatOuvertureCompteRequest()
            inValue.ENTETE = ENTETE
            inValue.DEM = DEM
            ' If the channel has faulted earlier, this call throws, and ENTETE below keeps its old
            ' value.
            Dim retVal As ServiceReal.ServiceWebTitan.oEtatOuvertureCompteResponse = CType(Me, ServiceReal.ServiceWebTitan.pEtatOuvertureCompte).oEtatOuvertureCompte(inValue)
            ENTETE = retVal.ENTETE
            Return retVal.AVOPERE
        End Function
    End Class
    
    ''' <summary>
    ''' Client for pOuvertureCompte; unlike the other four, its request body is a tOUVERTURE instead
    ''' of a tDEM.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class pOuvertureCompteClient
        Inherits System.ServiceModel.ClientBase(Of ServiceReal.ServiceWebTitan.pOuvertureCompte)
        Implements ServiceReal.ServiceWebTitan.pOuvertureCompte
        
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
        Public Function oOuvertureCompte(ByVal request As ServiceReal.ServiceWebTitan.oOuvertureCompteRequest) As ServiceReal.ServiceWebTitan.oOuvertureCompteResponse Implements ServiceReal.ServiceWebTitan.pOuvertureCompte.oOuvertureCompte
            Return MyBase.Channel.oOuvertureCompte(request)
        End Function
        
        ''' <summary>
        ''' ENTETE goes out in the request and is overwritten by the reply's header, so a caller
        ''' that needs the sent header must copy it beforehand.
        ''' </summary>
        Public Function oOuvertureCompte(ByRef ENTETE As ServiceReal.ServiceWebTitan.tENTETE, ByVal OUVERTURE As ServiceReal.ServiceWebTitan.tOUVERTURE) As ServiceReal.ServiceWebTitan.tAVOPERE
            Dim inValue As ServiceReal.ServiceWebTitan.oOuvertureCompteRequest = New ServiceReal.ServiceWebTitan.oOuvertureCompteRequest()
            inValue.ENTETE = ENTETE
            ' The body goes into the OUVERTURE member of the request message; there is no DEM
            ' member to fill for this operation.
            inValue.OUVERTURE = OUVERTURE
            Dim retVal As ServiceReal.ServiceWebTitan.oOuvertureCompteResponse = CType(Me, ServiceReal.ServiceWebTitan.pOuvertureCompte).oOuvertureCompte(inValue)
            ENTETE = retVal.ENTETE
            ' The result of opening comes back as the same tAVOPERE type used by three of the
            ' other operations.
            Return retVal.AVOPERE
        End Function
    End Class
    
End Namespace
