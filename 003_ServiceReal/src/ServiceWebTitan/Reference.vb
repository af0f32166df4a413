' Defines data classes that XmlSerializer maps to and from elements in one shared XML namespace,
' with each property's Order value fixing its position. tCODE nests an array of tCODECLEEXT under
' a REFEXT wrapper, and tOUVERTURE nests a tREFOUV and a tOUVERTURELIBS, which in turn holds one
' tLIB; tVALIDSVALID, tCATVIR and tNATVIR stand alone. Every class implements
' INotifyPropertyChanged the same way: each setter stores the value first and then raises
' PropertyChanged with the property's own name. Optional dates in tCODE pair with an ignored
' Specified flag that decides whether their element is written.
Option Strict On
Option Explicit On

Namespace ServiceWebTitan

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tVALIDSVALID
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until assigned, and XmlSerializer leaves a Nothing string element out of
        ''' the output instead of writing an empty one.
        ''' </summary>
        Private iDVALField As String

        Private nOMVALField As String

        Private pREVALField As String

        ''' <summary>
        ''' Orders 0, 1 and 2 make the serializer write and expect IDVAL, NOMVAL, PREVAL in that
        ''' sequence. Once any serialized member of a class has an Order, all of them must have one,
        ''' so a new property here needs the next number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDVAL() As String
            Get
                Return Me.iDVALField
            End Get
            Set
                ' The field is written before the event, so a handler that reads IDVAL sees the
                ' new value. The event fires on every assignment, even when the value is
                ' unchanged.
                Me.iDVALField = value
                Me.RaisePropertyChanged("IDVAL")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NOMVAL() As String
            Get
                Return Me.nOMVALField
            End Get
            Set
                Me.nOMVALField = value
                Me.RaisePropertyChanged("NOMVAL")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PREVAL() As String
            Get
                Return Me.pREVALField
            End Get
            Set
                Me.pREVALField = value
                Me.RaisePropertyChanged("PREVAL")
            End Set
        End Property

        ''' <summary>
        ''' Raised only through RaisePropertyChanged below, never directly from a setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' All setters share this helper. The string passed must match the property name exactly,
        ''' because listeners such as data bindings match on it, so renaming a property means
        ''' updating its literal too. With no handlers attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCODE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private rEFCLTField As String

        Private rEFEDIField As String

        ''' <summary>
        ''' Date is a value type, so this cannot be Nothing and defaults to Date.MinValue. Whether
        ''' it appears in the XML is tracked separately by dTEDIFieldSpecified.
        ''' </summary>
        Private dTEDIField As Date

        ''' <summary>
        ''' Starts False, so a fresh tCODE writes no DTEDI element until a caller sets the flag.
        ''' </summary>
        Private dTEDIFieldSpecified As Boolean

        Private rEFTCField As String

        Private dTTCField As Date

        Private dTTCFieldSpecified As Boolean

        Private rEFEXTField() As tCODECLEEXT

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property REFCLT() As String
            Get
                Return Me.rEFCLTField
            End Get
            Set
                Me.rEFCLTField = value
                Me.RaisePropertyChanged("REFCLT")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property REFEDI() As String
            Get
                Return Me.rEFEDIField
            End Get
            Set
                Me.rEFEDIField = value
                Me.RaisePropertyChanged("REFEDI")
            End Set
        End Property

        ''' <summary>
        ''' Setting DTEDI alone does not put it in the output, because the serializer writes this
        ''' element only while DTEDISpecified is True, so callers must set both. On reading, the
        ''' flag becomes True when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DTEDI() As Date
            Get
                Return Me.dTEDIField
            End Get
            Set
                Me.dTEDIField = value
                Me.RaisePropertyChanged("DTEDI")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. The serializer links it to DTEDI only through
        ''' the name pattern of the property name plus Specified, so renaming either property breaks
        ''' the link without any error.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTEDISpecified() As Boolean
            Get
                Return Me.dTEDIFieldSpecified
            End Get
            Set
                Me.dTEDIFieldSpecified = value
                Me.RaisePropertyChanged("DTEDISpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property REFTC() As String
            Get
                Return Me.rEFTCField
            End Get
            Set
                Me.rEFTCField = value
                Me.RaisePropertyChanged("REFTC")
            End Set
        End Property

        ''' <summary>
        ''' Works the same way as DTEDI. For example, assigning DTTC a date but leaving
        ''' DTTCSpecified False produces XML in which REFTC is followed directly by the REFEXT
        ''' wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property DTTC() As Date
            Get
                Return Me.dTTCField
            End Get
            Set
                Me.dTTCField = value
                Me.RaisePropertyChanged("DTTC")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DTTCSpecified() As Boolean
            Get
                Return Me.dTTCFieldSpecified
            End Get
            Set
                Me.dTTCFieldSpecified = value
                Me.RaisePropertyChanged("DTTCSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as one REFEXT wrapper element holding one CLEEXT child per array entry, in array
        ''' order. A Nothing array writes no wrapper, an empty array writes an empty REFEXT, and
        ''' IsNullable False means no nil-marked CLEEXT is produced for a Nothing entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable:=false)>  _
        Public Property REFEXT() As tCODECLEEXT()
            Get
                Return Me.rEFEXTField
            End Get
            Set
                ' Only the array reference is stored, so changing its elements afterwards raises
                ' no PropertyChanged; only assigning a whole array does.
                Me.rEFEXTField = value
                Me.RaisePropertyChanged("REFEXT")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCODECLEEXT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Together with vCLEEXTField, this forms the content of one CLEEXT item inside
        ''' tCODE.REFEXT.
        ''' </summary>
        Private nOMCLEEXTField As String

        Private vCLEEXTField As String

        ''' <summary>
        ''' Within each CLEEXT element, NOMCLEEXT is always written before VCLEEXT, and a reader
        ''' expects the same sequence.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NOMCLEEXT() As String
            Get
                Return Me.nOMCLEEXTField
            End Get
            Set
                Me.nOMCLEEXTField = value
                Me.RaisePropertyChanged("NOMCLEEXT")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property VCLEEXT() As String
            Get
                Return Me.vCLEEXTField
            End Get
            Set
                Me.vCLEEXTField = value
                Me.RaisePropertyChanged("VCLEEXT")
            End Set
        End Property

        ''' <summary>
        ''' Each CLEEXT entry raises its own event, so a listener on the parent tCODE is not told
        ''' when an entry's fields change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tOUVERTURE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' DTCREAT and DTEFFET have no Specified companion, so both are always written. An unset
        ''' one goes out as Date.MinValue rather than being left out.
        ''' </summary>
        Private dTCREATField As Date

        Private dTEFFETField As Date

        Private dEVISEField As String

        ''' <summary>
        ''' While this is Nothing, the REFOUV element is omitted. Once it is set, the tREFOUV's own
        ''' members are serialized inside it.
        ''' </summary>
        Private rEFOUVField As tREFOUV

        Private lIBSField As tOUVERTURELIBS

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

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property REFOUV() As tREFOUV
            Get
                Return Me.rEFOUVField
            End Get
            Set
                Me.rEFOUVField = value
                Me.RaisePropertyChanged("REFOUV")
            End Set
        End Property

        ''' <summary>
        ''' LIBS wraps a single tLIB, so the XML nests LIB inside LIBS. Replacing the inner tLIB
        ''' through LIBS.LIB raises PropertyChanged on the tOUVERTURELIBS object, not on this
        ''' tOUVERTURE.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LIBS() As tOUVERTURELIBS
            Get
                Return Me.lIBSField
            End Get
            Set
                Me.lIBSField = value
                Me.RaisePropertyChanged("LIBS")
            End Set
        End Property

        ''' <summary>
        ''' Only assignments to this object's five properties raise this event, not changes made
        ''' inside REFOUV or LIBS.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tOUVERTURELIBS
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private lIBField As tLIB

        ''' <summary>
        ''' Brackets are needed because Lib is a Visual Basic keyword. The serialized element name
        ''' is still LIB, taken from the property name.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property [LIB]() As tLIB
            Get
                Return Me.lIBField
            End Get
            Set
                Me.lIBField = value
                Me.RaisePropertyChanged("LIB")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tLIB
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private iDLIBField As String

        Private tXTLIBField As String

        ''' <summary>
        ''' The value is kept as text but mapped to the XML Schema integer type, so it passes
        ''' through without numeric conversion and cannot overflow. The setter does not check that
        ''' the text is a valid integer.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=0)>  _
        Public Property IDLIB() As String
            Get
                Return Me.iDLIBField
            End Get
            Set
                Me.iDLIBField = value
                Me.RaisePropertyChanged("IDLIB")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing label drops the TXTLIB element, leaving only IDLIB inside LIB.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TXTLIB() As String
            Get
                Return Me.tXTLIBField
            End Get
            Set
                Me.tXTLIBField = value
                Me.RaisePropertyChanged("TXTLIB")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tCATVIR
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private iDCATVIRField As String

        Private lIBCATVIRField As String

        ''' <summary>
        ''' The identifier is written first and the label second. Both are plain strings with no
        ''' format check in the setters, and either one left as Nothing is omitted from the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDCATVIR() As String
            Get
                Return Me.iDCATVIRField
            End Get
            Set
                Me.iDCATVIRField = value
                Me.RaisePropertyChanged("IDCATVIR")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LIBCATVIR() As String
            Get
                Return Me.lIBCATVIRField
            End Get
            Set
                Me.lIBCATVIRField = value
                Me.RaisePropertyChanged("LIBCATVIR")
            End Set
        End Property

        ''' <summary>
        ''' Listeners must subscribe per instance, since each tCATVIR raises only for its own two
        ''' properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
    Partial Public Class tNATVIR
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private iDNATVIRField As String

        Private lIBNATVIRField As String

        ''' <summary>
        ''' Same shape as tCATVIR but a separate type, so the serializer writes it under its own XML
        ''' type name and the two are not interchangeable when assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDNATVIR() As String
            Get
                Return Me.iDNATVIRField
            End Get
            Set
                Me.iDNATVIRField = value
                Me.RaisePropertyChanged("IDNATVIR")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LIBNATVIR() As String
            Get
                Return Me.lIBNATVIRField
            End Get
            Set
                Me.lIBNATVIRField = value
                Me.RaisePropertyChanged("LIBNATVIR")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires after the field is written, so a handler that reads IDNATVIR or LIBNATVIR gets the
        ''' value just assigned.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
