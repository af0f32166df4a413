' Data classes that the .NET XmlSerializer maps to and from XML elements of a web service:
' parameter is in its faults namespace and the rest are in its types namespace. A parameter wraps
' one tMSG, which carries a list of INFOMSG entries and a wrapped list of CLEMSG references.
' tREFOUV is a separate record with its own VALID list and eight further elements. Each property
' stores its value in a private backing field, then raises PropertyChanged through the class's own
' RaisePropertyChanged. The Order values fix the element sequence on both writing and reading.
Option Strict Off
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ServiceWebTitan

    ''' <summary>
    ''' AnonymousType makes the serializer treat this class as the unnamed content of an element,
    ''' not as a named schema type; Msg is its only child element.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     SerializableAttribute(), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code"), _
     XmlTypeAttribute(AnonymousType:=True, Namespace:="faults.schema.notaire.edi.icdc.fr")> _
    Public Class parameter
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until set, and the serializer then leaves the Msg element out.
        ''' </summary>
        Private msgField As tMSG

        '''<remarks/>
        <XmlElementAttribute(Order:=0)> _
        Public Property Msg() As tMSG
            Get
                Return Me.msgField
            End Get
            Set(ByVal value As tMSG)
                ' The event fires after the field is stored, so a handler reading Msg sees the new
                ' value; it fires even when the value is unchanged.
                Me.msgField = value
                Me.RaisePropertyChanged("Msg")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this every
        ''' time; because it is Protected, a derived class can signal its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     SerializableAttribute(), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code"), _
     XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSG
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' INFOMSG has no XmlArray attribute, so each entry is written as a repeated INFOMSG
        ''' element directly inside the message, with no wrapper around them.
        ''' </summary>
        Private iNFOMSGField() As tMSGINFOMSG

        ''' <summary>
        ''' REFMSG is written as a wrapper element whose children are CLEMSG items; with IsNullable
        ''' False, Nothing entries are skipped instead of written as nil elements.
        ''' </summary>
        Private rEFMSGField() As tMSGCLEMSG

        '''<remarks/>
        <XmlElementAttribute("INFOMSG", Order:=0)> _
        Public Property INFOMSG() As tMSGINFOMSG()
            Get
                Return Me.iNFOMSGField
            End Get
            Set(ByVal value As tMSGINFOMSG())
                Me.iNFOMSGField = value
                Me.RaisePropertyChanged("INFOMSG")
            End Set
        End Property

        '''<remarks/>
        <XmlArrayAttribute(Order:=1), _
         XmlArrayItemAttribute("CLEMSG", IsNullable:=False)> _
        Public Property REFMSG() As tMSGCLEMSG()
            Get
                Return Me.rEFMSGField
            End Get
            Set(ByVal value As tMSGCLEMSG())
                Me.rEFMSGField = value
                Me.RaisePropertyChanged("REFMSG")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Content of one INFOMSG entry; its four children are written in the order TYPEMSG, IDMSG,
    ''' LIBMSG, CPLMSG.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     SerializableAttribute(), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code"), _
     XmlTypeAttribute(AnonymousType:=True, Namespace:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSGINFOMSG
        Inherits Object
        Implements INotifyPropertyChanged

        Private tYPEMSGField As tTYPEMSG

        ''' <summary>
        ''' Kept as a String while the schema type is xs:integer, so the digits pass through
        ''' unchanged, with no numeric conversion or range limit.
        ''' </summary>
        Private iDMSGField As String

        Private lIBMSGField As String

        Private cPLMSGField As String

        '''<remarks/>
        <XmlElementAttribute(Order:=0)> _
        Public Property TYPEMSG() As tTYPEMSG
            Get
                Return Me.tYPEMSGField
            End Get
            Set(ByVal value As tTYPEMSG)
                Me.tYPEMSGField = value
                Me.RaisePropertyChanged("TYPEMSG")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(DataType:="integer", Order:=1)> _
        Public Property IDMSG() As String
            Get
                Return Me.iDMSGField
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing also raises the event, and the serializer then omits the IDMSG
                ' element on output.
                Me.iDMSGField = value
                Me.RaisePropertyChanged("IDMSG")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=2)> _
        Public Property LIBMSG() As String
            Get
                Return Me.lIBMSGField
            End Get
            Set(ByVal value As String)
                Me.lIBMSGField = value
                Me.RaisePropertyChanged("LIBMSG")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=3)> _
        Public Property CPLMSG() As String
            Get
                Return Me.cPLMSGField
            End Get
            Set(ByVal value As String)
                Me.cPLMSGField = value
                Me.RaisePropertyChanged("CPLMSG")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Named type in the types namespace; its nine elements follow the Order values 0 to 8, with
    ''' VALIDS first and CODE last.
    ''' </summary>
    <GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     SerializableAttribute(), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code"), _
     XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tREFOUV
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' VALIDS is written as a wrapper element holding VALID children, and Nothing entries in
        ''' the array are left out.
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
        ''' Serializer flag paired with ETAT: ETAT is written only while this is True, and reading
        ''' sets it to True when an ETAT element is present. Setting ETAT alone does not change it,
        ''' so callers must set both.
        ''' </summary>
        Private eTATFieldSpecified As Boolean

        Private cODEField As tCODE

        '''<remarks/>
        <XmlArrayAttribute(Order:=0), _
         XmlArrayItemAttribute("VALID", IsNullable:=False)> _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set(ByVal value As tVALIDSVALID())
                Me.vALIDSField = value
                Me.RaisePropertyChanged("VALIDS")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=1)> _
        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set(ByVal value As String)
                Me.iDCLTField = value
                Me.RaisePropertyChanged("IDCLT")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=2)> _
        Public Property NOMCLT() As String
            Get
                Return Me.nOMCLTField
            End Get
            Set(ByVal value As String)
                Me.nOMCLTField = value
                Me.RaisePropertyChanged("NOMCLT")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=3)> _
        Public Property TYPE() As tTYPE
            Get
                Return Me.tYPEField
            End Get
            Set(ByVal value As tTYPE)
                Me.tYPEField = value
                Me.RaisePropertyChanged("TYPE")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=4)> _
        Public Property CPTRATACH() As String
            Get
                Return Me.cPTRATACHField
            End Get
            Set(ByVal value As String)
                Me.cPTRATACHField = value
                Me.RaisePropertyChanged("CPTRATACH")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=5)> _
        Public Property NUMCPT() As String
            Get
                Return Me.nUMCPTField
            End Get
            Set(ByVal value As String)
                Me.nUMCPTField = value
                Me.RaisePropertyChanged("NUMCPT")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=6)> _
        Public Property LIBCPT() As String
            Get
                Return Me.lIBCPTField
            End Get
            Set(ByVal value As String)
                Me.lIBCPTField = value
                Me.RaisePropertyChanged("LIBCPT")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=7)> _
        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set(ByVal value As tETAT)
                Me.eTATField = value
                Me.RaisePropertyChanged("ETAT")
            End Set
        End Property

        '''<remarks/>
        <XmlIgnoreAttribute()> _
        Public Property ETATSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; the setter still raises
                ' PropertyChanged, so listeners can tell when ETAT becomes present or absent.
                Return Me.eTATFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.eTATFieldSpecified = value
                Me.RaisePropertyChanged("ETATSpecified")
            End Set
        End Property

        '''<remarks/>
        <XmlElementAttribute(Order:=8)> _
        Public Property CODE() As tCODE
            Get
                Return Me.cODEField
            End Get
            Set(ByVal value As tCODE)
                Me.cODEField = value
                Me.RaisePropertyChanged("CODE")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and raiser, since all of them inherit Object directly
        ''' and share no common base.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
