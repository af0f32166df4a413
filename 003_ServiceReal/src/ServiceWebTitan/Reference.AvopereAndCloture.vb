' Defines data classes that XmlSerializer maps to and from XML elements of one schema namespace,
' with tAVOPERE as a container whose CLOTURE branch nests a closing record, its origin and
' destination parts and its reference block. Each class keeps one private field per element, and
' its public properties carry the XML mapping attributes and raise PropertyChanged whenever a
' setter runs. Element order on output follows the Order values. Optional value-type members
' (amounts, a state, a timestamp) are paired with an XmlIgnore Boolean ending in "Specified" that
' decides whether the element is written. tMSGCLEMSG and tMSGCLEMSGVCLEMSG describe a message key
' and the value it carries, which can reuse the same tREFCLOT block that a closing uses.
Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Diagnostics


Namespace ServiceWebTitan
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tAVOPERE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields for the four elements of tAVOPERE, written in the order VIREMENT,
        ''' CLOTURE, OUVERTURE, then any MSG entries; each starts as Nothing, and a member left as
        ''' Nothing produces no element.
        ''' </summary>
        Private vIREMENTField As tVIREMENT
        
        Private cLOTUREField As tCLOTURE
        
        Private oUVERTUREField As tOUVERTURE
        
        Private mSGField() As tMSG
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property VIREMENT() As tVIREMENT
            Get
                Return Me.vIREMENTField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads VIREMENT
                ' back already sees the new value; the event fires even when the same object is
                ' assigned again, because no comparison is made.
                Me.vIREMENTField = value
                Me.RaisePropertyChanged("VIREMENT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CLOTURE() As tCLOTURE
            Get
                Return Me.cLOTUREField
            End Get
            Set
                Me.cLOTUREField = value
                Me.RaisePropertyChanged("CLOTURE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OUVERTURE() As tOUVERTURE
            Get
                Return Me.oUVERTUREField
            End Get
            Set
                ' Same store-then-notify sequence as the other setters; the name passed must match
                ' the property name exactly, or a data binding listening for "OUVERTURE" will not
                ' refresh.
                Me.oUVERTUREField = value
                Me.RaisePropertyChanged("OUVERTURE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MSG", Order:=3)>  _
        Public Property MSG() As tMSG()
            Get
                ' Because MSG is mapped with XmlElement rather than XmlArray, each array item
                ' becomes its own MSG element directly inside the parent, with no wrapping
                ' element; a Nothing or empty array writes no MSG element at all.
                Return Me.mSGField
            End Get
            Set
                ' Only replacing the whole array raises PropertyChanged; since the array is a
                ' reference type, changing an item of the array that was already assigned updates
                ' the object silently.
                Me.mSGField = value
                Me.RaisePropertyChanged("MSG")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners such as data bindings subscribe here; the same event and raise helper are
        ''' declared in each class of this namespace, so each instance notifies only about its own
        ''' properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter routes through this helper with its property name; RaiseEvent does nothing
        ''' when no handler is attached, so objects built only for serialization pay no cost beyond
        ''' creating the event arguments.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCLOTURE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DTCREAT and DTEFFET are Date values with no matching Specified flag, so both are always
        ''' written; one never assigned goes out as Date.MinValue rather than being omitted.
        ''' </summary>
        Private dTCREATField As Date
        
        Private dTEFFETField As Date
        
        ''' <summary>
        ''' DEVISE is plain text and is not checked here; a Nothing value simply leaves the DEVISE
        ''' element out.
        ''' </summary>
        Private dEVISEField As String
        
        ''' <summary>
        ''' The origin and destination parts use types declared as anonymous, meaning they exist
        ''' only as the inline content of the ORIGINE_CLOT and DEST_CLOT elements of this class, not
        ''' as named schema types.
        ''' </summary>
        Private oRIGINE_CLOTField As tCLOTUREORIGINE_CLOT
        
        Private rEFCLOTField As tREFCLOT
        
        Private dEST_CLOTField As tCLOTUREDEST_CLOT
        
        ''' <summary>
        ''' LIBS is mapped with XmlArray plus XmlArrayItem, so unlike MSG it writes a LIBS wrapper
        ''' element holding one LIB child per item; the wrapper comes after DEST_CLOT because of
        ''' Order 6.
        ''' </summary>
        Private lIBSField() As tLIB
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DTCREAT() As Date
            Get
                Return Me.dTCREATField
            End Get
            Set
                Me.dTCREATField = value
                Me.RaisePropertyChanged("DTCREAT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DTEFFET() As Date
            Get
                Return Me.dTEFFETField
            End Get
            Set
                Me.dTEFFETField = value
                Me.RaisePropertyChanged("DTEFFET")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set
                Me.dEVISEField = value
                Me.RaisePropertyChanged("DEVISE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ORIGINE_CLOT() As tCLOTUREORIGINE_CLOT
            Get
                Return Me.oRIGINE_CLOTField
            End Get
            Set
                Me.oRIGINE_CLOTField = value
                Me.RaisePropertyChanged("ORIGINE_CLOT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property REFCLOT() As tREFCLOT
            Get
                Return Me.rEFCLOTField
            End Get
            Set
                Me.rEFCLOTField = value
                Me.RaisePropertyChanged("REFCLOT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property DEST_CLOT() As tCLOTUREDEST_CLOT
            Get
                Return Me.dEST_CLOTField
            End Get
            Set
                Me.dEST_CLOTField = value
                Me.RaisePropertyChanged("DEST_CLOT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6), _
         System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=false)>  _
        Public Property LIBS() As tLIB()
            Get
                Return Me.lIBSField
            End Get
            Set
                ' Assigning a new array raises "LIBS" once, whatever its length; an empty array
                ' and Nothing are distinct values here, and the serializer treats them
                ' differently.
                Me.lIBSField = value
                Me.RaisePropertyChanged("LIBS")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCLOTUREORIGINE_CLOT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Origin side of a closing: a tCPT account element followed by an optional amount, written
        ''' in that order.
        ''' </summary>
        Private cPTOField As tCPT
        
        ''' <summary>
        ''' A Decimal cannot be Nothing, so the amount alone cannot show whether it was supplied;
        ''' MNTOSpecified decides instead.
        ''' </summary>
        Private mNTOField As Decimal
        
        ''' <summary>
        ''' Flag read by XmlSerializer through MNTOSpecified: when False, MNTO is skipped on output,
        ''' and on input it becomes True only if an MNTO element was present.
        ''' </summary>
        Private mNTOFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CPTO() As tCPT
            Get
                Return Me.cPTOField
            End Get
            Set
                Me.cPTOField = value
                Me.RaisePropertyChanged("CPTO")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MNTO() As Decimal
            Get
                Return Me.mNTOField
            End Get
            Set
                ' Setting MNTO does not set MNTOSpecified; for example, assigning 1500.00 while
                ' the flag stays False still yields XML with a CPTO element and no MNTO, so
                ' callers must set both.
                Me.mNTOField = value
                Me.RaisePropertyChanged("MNTO")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MNTOSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; the serializer only consults it
                ' by name, so renaming MNTO without renaming this property would break the
                ' pairing.
                Return Me.mNTOFieldSpecified
            End Get
            Set
                Me.mNTOFieldSpecified = value
                Me.RaisePropertyChanged("MNTOSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tREFCLOT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' VALIDS is written as a VALIDS wrapper holding one VALID element per item, placed first
        ''' in the reference block because of Order 0.
        ''' </summary>
        Private vALIDSField() As tVALIDSVALID
        
        Private iDCLTField As String
        
        Private nOMCLTField As String
        
        ''' <summary>
        ''' ETAT is a value paired with ETATSpecified, so it is written only when that flag is True.
        ''' </summary>
        Private eTATField As tETAT
        
        ''' <summary>
        ''' Same Specified convention as the closing amounts: leaving this False drops ETAT from the
        ''' output even after ETAT has been assigned, and reading XML without an ETAT element leaves
        ''' it False.
        ''' </summary>
        Private eTATFieldSpecified As Boolean
        
        Private cODEField As tCODE
        
        Private aFFField As tAFF
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0), _
         System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=false)>  _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set
                Me.vALIDSField = value
                Me.RaisePropertyChanged("VALIDS")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set
                ' IDCLT and NOMCLT are plain strings taken as given; each is written only when it
                ' is not Nothing.
                Me.iDCLTField = value
                Me.RaisePropertyChanged("IDCLT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NOMCLT() As String
            Get
                Return Me.nOMCLTField
            End Get
            Set
                Me.nOMCLTField = value
                Me.RaisePropertyChanged("NOMCLT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set
                Me.eTATField = value
                Me.RaisePropertyChanged("ETAT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ETATSpecified() As Boolean
            Get
                Return Me.eTATFieldSpecified
            End Get
            Set
                ' Raising a separate "ETATSpecified" notification lets a binding react to an
                ' element being switched on or off, apart from changes to its value.
                Me.eTATFieldSpecified = value
                Me.RaisePropertyChanged("ETATSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CODE() As tCODE
            Get
                ' CODE and AFF hold reference types with no Specified flag, so leaving them as
                ' Nothing is what omits them.
                Return Me.cODEField
            End Get
            Set
                Me.cODEField = value
                Me.RaisePropertyChanged("CODE")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property AFF() As tAFF
            Get
                Return Me.aFFField
            End Get
            Set
                Me.aFFField = value
                Me.RaisePropertyChanged("AFF")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCLOTUREDEST_CLOT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Destination side of a closing, built like the origin side: a tCPT account, then an
        ''' amount controlled by MNTDESTSpecified.
        ''' </summary>
        Private cPTDESTField As tCPT
        
        Private mNTDESTField As Decimal
        
        Private mNTDESTFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CPTDEST() As tCPT
            Get
                Return Me.cPTDESTField
            End Get
            Set
                Me.cPTDESTField = value
                Me.RaisePropertyChanged("CPTDEST")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MNTDEST() As Decimal
            Get
                Return Me.mNTDESTField
            End Get
            Set
                ' Storing a destination amount does not mark it as present; for example MNTDEST =
                ' 250 with MNTDESTSpecified still False serializes only CPTDEST.
                Me.mNTDESTField = value
                Me.RaisePropertyChanged("MNTDEST")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MNTDESTSpecified() As Boolean
            Get
                Return Me.mNTDESTFieldSpecified
            End Get
            Set
                ' When XML is read, the serializer sets this flag to True only if an MNTDEST
                ' element appeared, which tells a genuine 0 apart from an absent amount.
                Me.mNTDESTFieldSpecified = value
                Me.RaisePropertyChanged("MNTDESTSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tMSGCLEMSG
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A message key: its name, its type as a tTYPECLEMSG, and the value it holds, written in
        ''' that order.
        ''' </summary>
        Private nOMCLEMSGField As String
        
        Private tYPECLEMSGField As tTYPECLEMSG
        
        ''' <summary>
        ''' The value is a separate inline type whose members cover an integer, a string and three
        ''' kinds of reference block.
        ''' </summary>
        Private vCLEMSGField As tMSGCLEMSGVCLEMSG
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NOMCLEMSG() As String
            Get
                Return Me.nOMCLEMSGField
            End Get
            Set
                Me.nOMCLEMSGField = value
                Me.RaisePropertyChanged("NOMCLEMSG")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TYPECLEMSG() As tTYPECLEMSG
            Get
                Return Me.tYPECLEMSGField
            End Get
            Set
                Me.tYPECLEMSGField = value
                Me.RaisePropertyChanged("TYPECLEMSG")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property VCLEMSG() As tMSGCLEMSGVCLEMSG
            Get
                Return Me.vCLEMSGField
            End Get
            Set
                Me.vCLEMSGField = value
                Me.RaisePropertyChanged("VCLEMSG")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tMSGCLEMSGVCLEMSG
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept as a String but mapped with DataType "integer", so the number is exchanged as text
        ''' in the schema's integer type and is not bounded by a .NET numeric range.
        ''' </summary>
        Private entierField As String
        
        Private chaineField As String
        
        ''' <summary>
        ''' REFVIRT, REFCLOT and REFOUV are independent members; each non-Nothing one is written in
        ''' Order sequence, and the class itself does not limit how many are set at once.
        ''' </summary>
        Private rEFVIRTField As tREFVIRT
        
        ''' <summary>
        ''' Uses the same tREFCLOT type as tCLOTURE.REFCLOT, so a change to that type alters both
        ''' the closing record and message key values.
        ''' </summary>
        Private rEFCLOTField As tREFCLOT
        
        Private rEFOUVField As tREFOUV
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=0)>  _
        Public Property Entier() As String
            Get
                Return Me.entierField
            End Get
            Set
                ' The setter stores whatever text it is given; nothing here checks that it holds
                ' digits.
                Me.entierField = value
                Me.RaisePropertyChanged("Entier")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Chaine() As String
            Get
                Return Me.chaineField
            End Get
            Set
                Me.chaineField = value
                Me.RaisePropertyChanged("Chaine")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property REFVIRT() As tREFVIRT
            Get
                Return Me.rEFVIRTField
            End Get
            Set
                Me.rEFVIRTField = value
                Me.RaisePropertyChanged("REFVIRT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property REFCLOT() As tREFCLOT
            Get
                Return Me.rEFCLOTField
            End Get
            Set
                Me.rEFCLOTField = value
                Me.RaisePropertyChanged("REFCLOT")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property REFOUV() As tREFOUV
            Get
                Return Me.rEFOUVField
            End Get
            Set
                Me.rEFOUVField = value
                Me.RaisePropertyChanged("REFOUV")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tENTETE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Header fields for an exchange: four identifier strings followed by an optional
        ''' timestamp, written in that order.
        ''' </summary>
        Private dnField As String
        
        Private idVersionClientField As String
        
        Private idOpRealField As String
        
        Private idOpGeodeField As String
        
        ''' <summary>
        ''' TimeStampCDC is a Date, which cannot be Nothing, so it depends on TimeStampCDCSpecified
        ''' to be left out.
        ''' </summary>
        Private timeStampCDCField As Date
        
        ''' <summary>
        ''' While this flag is False the timestamp element is not written, even if TimeStampCDC has
        ''' been assigned.
        ''' </summary>
        Private timeStampCDCFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DN() As String
            Get
                Return Me.dnField
            End Get
            Set
                Me.dnField = value
                Me.RaisePropertyChanged("DN")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IdVersionClient() As String
            Get
                Return Me.idVersionClientField
            End Get
            Set
                Me.idVersionClientField = value
                Me.RaisePropertyChanged("IdVersionClient")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property IdOpReal() As String
            Get
                Return Me.idOpRealField
            End Get
            Set
                Me.idOpRealField = value
                Me.RaisePropertyChanged("IdOpReal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property IdOpGeode() As String
            Get
                Return Me.idOpGeodeField
            End Get
            Set
                Me.idOpGeodeField = value
                Me.RaisePropertyChanged("IdOpGeode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TimeStampCDC() As Date
            Get
                Return Me.timeStampCDCField
            End Get
            Set
                ' Assigning the timestamp leaves TimeStampCDCSpecified unchanged; a caller that
                ' sets only the Date still sends a header without a timestamp.
                Me.timeStampCDCField = value
                Me.RaisePropertyChanged("TimeStampCDC")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TimeStampCDCSpecified() As Boolean
            Get
                Return Me.timeStampCDCFieldSpecified
            End Get
            Set
                ' Set to True by the serializer when a timestamp element was read, and otherwise
                ' left False.
                Me.timeStampCDCFieldSpecified = value
                Me.RaisePropertyChanged("TimeStampCDCSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Each header instance raises its own change notifications; handlers attached to a tENTETE
        ''' are not informed of changes in the other classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
