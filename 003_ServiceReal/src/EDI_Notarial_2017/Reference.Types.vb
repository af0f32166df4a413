' Defines the data classes that XmlSerializer maps to and from the web service's XML messages, and
' the event-argument classes that hand back the results of asynchronous calls. Each data class is
' a plain property bag: the serializer reads and writes the private backing fields through the
' public properties, and the attributes set element names, namespaces, date and integer formats,
' and array item names. tDEM is the only class with an XmlRoot, so it is the one that can be
' written as a top-level DEM element; it nests a tDEMINFODEM and a tDEMCLEDEM array, and each
' tDEMCLEDEM holds a tDEMCLEDEMVCLEDEM. Each event-args class stores the raw results array of one
' call, and its Result property rethrows any failure or cancellation before casting element zero
' to that call's return type. Option Strict Off allows implicit narrowing conversions and late
' binding throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EDI_Notarial_2017
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tEXTRAITLIGNE
        
        ''' <summary>
        ''' The properties appear in the same order as the fields, and XmlSerializer writes elements
        ''' in property order, so reordering the properties changes the element sequence the schema
        ''' expects.
        ''' </summary>
        Private cOPIField As String
        
        Private cOPIBQField As String
        
        Private cOMREJField As String
        
        Private nUMECRField As String
        
        ''' <summary>
        ''' This is held as a String even though the element is declared as an XML integer, so any
        ''' digit string from the wire, however long, fits without numeric overflow; callers must
        ''' parse it themselves if they need a number.
        ''' </summary>
        Private iEXOCPTField As String
        
        Private iINDISPField As String
        
        ''' <summary>
        ''' Date is a value type, so this field can never be null and is always serialized, even
        ''' when unset, in which case it carries Date's default value; only DTDEB and DTFIN in
        ''' tDEMCLEDEMVCLEDEM have a Specified companion that lets a date be left out.
        ''' </summary>
        Private dTECRField As Date
        
        Private dTVALField As Date
        
        Private sENSField As tSENS
        
        ''' <summary>
        ''' Decimal keeps the exact decimal digits of the XML value through a round trip, and
        ''' because it is a value type, an instance whose amount was never set still writes 0.
        ''' </summary>
        Private mNTField As Decimal
        
        Private dEVISEField As String
        
        ''' <summary>
        ''' An array-typed field, so the whole LIBS wrapper can be absent (Nothing), present but
        ''' empty, or filled with LIB items; code that reads it must handle Nothing before looping.
        ''' </summary>
        Private lIBSField() As tLIB
        
        Private nOMCTPField As String
        
        Private nOMDOINITField As String
        
        Private nOMBENEFULTField As String
        
        Private nATVIRField As tNATVIR
        
        Private cATVIRField As tCATVIR
        
        Private iDCREANCIERSEPAField As String
        
        Private iDMANDATField As String
        
        Public Property COPI() As String
            Get
                Return Me.cOPIField
            End Get
            Set
                Me.cOPIField = value
            End Set
        End Property
        
        Public Property COPIBQ() As String
            Get
                Return Me.cOPIBQField
            End Get
            Set
                Me.cOPIBQField = value
            End Set
        End Property
        
        Public Property COMREJ() As String
            Get
                Return Me.cOMREJField
            End Get
            Set
                Me.cOMREJField = value
            End Set
        End Property
        
        Public Property NUMECR() As String
            Get
                Return Me.nUMECRField
            End Get
            Set
                Me.nUMECRField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The integer data type only affects how the string is described in XML; the property
        ''' still accepts any String value, and nothing here checks that it is numeric.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property IEXOCPT() As String
            Get
                Return Me.iEXOCPTField
            End Get
            Set
                Me.iEXOCPTField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property IINDISP() As String
            Get
                Return Me.iINDISPField
            End Get
            Set
                Me.iINDISPField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The date data type makes the serializer write only the calendar date, so any time-of-day
        ''' part assigned to DTECR is lost on a round trip, and a value read back has midnight as
        ''' its time.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DTECR() As Date
            Get
                Return Me.dTECRField
            End Get
            Set
                Me.dTECRField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DTVAL() As Date
            Get
                Return Me.dTVALField
            End Get
            Set
                Me.dTVALField = value
            End Set
        End Property
        
        Public Property SENS() As tSENS
            Get
                Return Me.sENSField
            End Get
            Set
                Me.sENSField = value
            End Set
        End Property
        
        Public Property MNT() As Decimal
            Get
                Return Me.mNTField
            End Get
            Set
                Me.mNTField = value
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
        
        ''' <summary>
        ''' The LIBS property becomes a wrapper element with one LIB child per array entry;
        ''' IsNullable False means a Nothing entry in the array is skipped rather than written as a
        ''' nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=false)>  _
        Public Property LIBS() As tLIB()
            Get
                Return Me.lIBSField
            End Get
            Set
                Me.lIBSField = value
            End Set
        End Property
        
        Public Property NOMCTP() As String
            Get
                Return Me.nOMCTPField
            End Get
            Set
                Me.nOMCTPField = value
            End Set
        End Property
        
        Public Property NOMDOINIT() As String
            Get
                Return Me.nOMDOINITField
            End Get
            Set
                Me.nOMDOINITField = value
            End Set
        End Property
        
        Public Property NOMBENEFULT() As String
            Get
                Return Me.nOMBENEFULTField
            End Get
            Set
                Me.nOMBENEFULTField = value
            End Set
        End Property
        
        Public Property NATVIR() As tNATVIR
            Get
                Return Me.nATVIRField
            End Get
            Set
                Me.nATVIRField = value
            End Set
        End Property
        
        Public Property CATVIR() As tCATVIR
            Get
                Return Me.cATVIRField
            End Get
            Set
                Me.cATVIRField = value
            End Set
        End Property
        
        Public Property IDCREANCIERSEPA() As String
            Get
                Return Me.iDCREANCIERSEPAField
            End Get
            Set
                Me.iDCREANCIERSEPAField = value
            End Set
        End Property
        
        Public Property IDMANDAT() As String
            Get
                Return Me.iDMANDATField
            End Get
            Set
                Me.iDMANDATField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
     System.Xml.Serialization.XmlRootAttribute("DEM", [Namespace]:="elements.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tDEM
        
        ''' <summary>
        ''' tDEM is the root of the DEM message: its root element lives in a different namespace
        ''' from its type and child elements, so both namespaces must stay as declared for XML
        ''' produced elsewhere to deserialize into this class.
        ''' </summary>
        Private iNFODEMField As tDEMINFODEM
        
        ''' <summary>
        ''' Each entry is a key made of a name, a key type and a value block; the array may be
        ''' Nothing, in which case the REFDEM wrapper is not written at all.
        ''' </summary>
        Private rEFDEMField() As tDEMCLEDEM
        
        Public Property INFODEM() As tDEMINFODEM
            Get
                Return Me.iNFODEMField
            End Get
            Set
                Me.iNFODEMField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Items are named CLEDEM inside the REFDEM wrapper, and a Nothing entry is dropped on
        ''' output because IsNullable is False.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CLEDEM", IsNullable:=false)>  _
        Public Property REFDEM() As tDEMCLEDEM()
            Get
                Return Me.rEFDEMField
            End Get
            Set
                Me.rEFDEMField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tDEMINFODEM
        
        ''' <summary>
        ''' The anonymous type setting means this class is written inline under its parent's INFODEM
        ''' element, not as a named schema type, so its name never appears in the XML.
        ''' </summary>
        Private tYPEDEMField As tTYPEDEM
        
        Private iDDEMField As tIDDEM
        
        Public Property TYPEDEM() As tTYPEDEM
            Get
                Return Me.tYPEDEMField
            End Get
            Set
                Me.tYPEDEMField = value
            End Set
        End Property
        
        Public Property IDDEM() As tIDDEM
            Get
                Return Me.iDDEMField
            End Get
            Set
                Me.iDDEMField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tDEMCLEDEM
        
        ''' <summary>
        ''' The key name is free text; nothing in this class ties it to TYPECLEDEM or to which
        ''' members of VCLEDEM are filled in.
        ''' </summary>
        Private nOMCLEDEMField As String
        
        Private tYPECLEDEMField As tTYPECLEDEM
        
        ''' <summary>
        ''' The value block groups every possible key value (dates, account, currency, references);
        ''' which members are set for a given key is left to the caller, since this class enforces
        ''' no pairing.
        ''' </summary>
        Private vCLEDEMField As tDEMCLEDEMVCLEDEM
        
        Public Property NOMCLEDEM() As String
            Get
                Return Me.nOMCLEDEMField
            End Get
            Set
                Me.nOMCLEDEMField = value
            End Set
        End Property
        
        Public Property TYPECLEDEM() As tTYPECLEDEM
            Get
                Return Me.tYPECLEDEMField
            End Get
            Set
                Me.tYPECLEDEMField = value
            End Set
        End Property
        
        Public Property VCLEDEM() As tDEMCLEDEMVCLEDEM
            Get
                Return Me.vCLEDEMField
            End Get
            Set
                Me.vCLEDEMField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tDEMCLEDEMVCLEDEM
        
        ''' <summary>
        ''' DTDEB is written only when DTDEBSpecified is True; for example, assigning a date but
        ''' leaving the flag False sends a request with no DTDEB element, because a value-type Date
        ''' cannot signal absence by itself.
        ''' </summary>
        Private dTDEBField As Date
        
        ''' <summary>
        ''' When the serializer reads XML, it sets this flag to True if a DTDEB element was present
        ''' and leaves it False otherwise, so readers should check the flag before trusting DTDEB.
        ''' </summary>
        Private dTDEBFieldSpecified As Boolean
        
        Private dTFINField As Date
        
        Private dTFINFieldSpecified As Boolean
        
        Private cPTEField As tCPT
        
        Private dEVISEField As String
        
        Private rEFVIRTField As tREFVIRT
        
        Private rEFCLOTField As tREFCLOT
        
        Private rEFOUVField As tREFOUV
        
        ''' <summary>
        ''' As with the other date elements, only the date portion is sent; any time of day is
        ''' dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DTDEB() As Date
            Get
                Return Me.dTDEBField
            End Get
            Set
                Me.dTDEBField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer recognizes it by the
        ''' Specified name suffix and uses it only to decide whether DTDEB is emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTDEBSpecified() As Boolean
            Get
                Return Me.dTDEBFieldSpecified
            End Get
            Set
                Me.dTDEBFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' DTFIN follows the same rule as DTDEB: it is sent only when DTFINSpecified is True, and
        ''' after deserialization the flag shows whether the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DTFIN() As Date
            Get
                Return Me.dTFINField
            End Get
            Set
                Me.dTFINField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTFINSpecified() As Boolean
            Get
                Return Me.dTFINFieldSpecified
            End Get
            Set
                Me.dTFINFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reference-typed members such as CPTE and the three REF properties are omitted from the
        ''' XML when left as Nothing, unlike the two dates, which need their Specified flags.
        ''' </summary>
        Public Property CPTE() As tCPT
            Get
                Return Me.cPTEField
            End Get
            Set
                Me.cPTEField = value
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
        
        Public Property REFVIRT() As tREFVIRT
            Get
                Return Me.rEFVIRTField
            End Get
            Set
                Me.rEFVIRTField = value
            End Set
        End Property
        
        Public Property REFCLOT() As tREFCLOT
            Get
                Return Me.rEFCLOTField
            End Get
            Set
                Me.rEFCLOTField = value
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
    End Class
    
    ''' <summary>
    ''' Each CompletedEventArgs class carries the outcome of one asynchronous web service call to
    ''' its completion handler; the error, cancellation flag and user state are kept by the
    ''' AsyncCompletedEventArgs base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oExtraitCompteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the return values of the call in order; only element zero, the single return
        ''' value, is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly, so handlers receive these
        ''' objects but cannot create them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores the error, the cancellation flag and the caller's state
            ' token, which RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tEXTRAIT
            Get
                ' This must run before the result is read: it throws a TargetInvocationException
                ' wrapping Error if the call failed, or an InvalidOperationException if it was
                ' cancelled, so handlers should check Error and Cancelled first to avoid these
                ' exceptions.
                Me.RaiseExceptionIfNecessary
                ' The first result is cast to tEXTRAIT; if results is Nothing this throws
                ' NullReferenceException, and a returned object of another type causes an
                ' InvalidCastException.
                Return CType(Me.results(0),tEXTRAIT)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same completion pattern as the other event-args classes, for the call whose return value is
    ''' a tAVOPERE.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oClotureAffaireCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result rethrows a stored failure or cancellation before returning element zero
        ''' cast to tAVOPERE.
        ''' </summary>
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the call whose single return value is a tMSG rather than a tAVOPERE.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oHabilitationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on failure or cancellation, otherwise casts the first result to tMSG.
        ''' </summary>
        Public ReadOnly Property Result() As tMSG
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tMSG)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Another tMSG-returning call; its handler reads Result the same way, after checking Error and
    ''' Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oVerifIbanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tMSG
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tMSG)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the multi-item variant of the ValidationVirement call, which also
    ''' returns a single tAVOPERE.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oValidationVirementMultiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the tAVOPERE answer of the AvisOpere call together with the base class's error and
    ''' cancellation state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oAvisOpereCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the tAVOPERE returned by the EtatClotAffaire call; Result throws instead of returning
    ''' when the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oEtatClotAffaireCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the EtatOuvertureCompte call, whose result is likewise one tAVOPERE at
    ''' index zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oEtatOuvertureCompteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the single-item ValidationVirement call, parallel to the multi-item
    ''' class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oValidationVirementCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for the OuvertureCompte call; as with every class here, the results array is
    ''' stored as given and read only on demand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class oOuvertureCompteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast happens only when Result is read, so a type mismatch in the stored results
        ''' surfaces in the handler, not when the event is raised.
        ''' </summary>
        Public ReadOnly Property Result() As tAVOPERE
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),tAVOPERE)
            End Get
        End Property
    End Class
End Namespace
