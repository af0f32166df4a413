' Object model for one nested XML document, read and written through XmlSerializer. tVIREMENT is
' the outer node: two dates, a DEVISE string, one tVIREMENTORIGINE, one tREFVIRT, and the LIDEST
' and LIBS lists. tREFVIRT owns a tAFF and a tREFVIRTCRE child. tCPT is the account block reused
' under ORIGINE and under each DEST entry. Every class keeps each value in a private field, and
' every setter calls that class's own RaisePropertyChanged. Element order in the XML comes from
' the Order arguments, not from declaration order.
Option Strict On
Option Explicit On


Namespace ServiceWebTitan
    
    ''' <summary>
    ''' Used by tVIREMENT.REFVIRT. Its ten serialized members carry Order 0 through 9. Once any
    ''' member uses Order, XmlSerializer rejects the type if another serialized member lacks one, so
    ''' a new member needs the next free number, here 10.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tREFVIRT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The getter hands out this same array reference. Writing into its slots changes the
        ''' object without going through the setter, so no PropertyChanged is raised.
        ''' </summary>
        Private vALIDSField() As tVALIDSVALID
        
        Private iDCLTField As String
        
        Private nOMCLTField As String
        
        Private tYPEField As tTYPE
        
        Private eTATField As tETAT
        
        ''' <summary>
        ''' Companion flag for eTATField and False on a new instance, so ETAT is left out of the
        ''' output until a caller sets ETATSpecified to True.
        ''' </summary>
        Private eTATFieldSpecified As Boolean
        
        Private cODEField As tCODE
        
        Private aFFField As tAFF
        
        Private cREField As tREFVIRTCRE
        
        Private nATVIRField As tNATVIR
        
        Private cATVIRField As tCATVIR
        
        ''' <summary>
        ''' The array is written inside a VALIDS wrapper element, with one VALID child per entry.
        ''' When the array is Nothing the wrapper is not written, and on read an absent wrapper
        ''' leaves the property Nothing rather than an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=false)>  _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set
                Me.vALIDSField = value
                ' Fires after the field is stored, so a handler reading VALIDS sees the new array.
                ' It fires on every assignment, even when the same reference is assigned again.
                Me.RaisePropertyChanged("VALIDS")
            End Set
        End Property
        
        ''' <summary>
        ''' IDCLT is written right after the VALIDS wrapper. The element name is the property name
        ''' exactly as spelled, so renaming the property renames the XML element as well.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set
                Me.iDCLTField = value
                ' This literal must match the property name exactly; a property renamed without
                ' updating it would notify listeners under the old name.
                Me.RaisePropertyChanged("IDCLT")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TYPE() As tTYPE
            Get
                Return Me.tYPEField
            End Get
            Set
                Me.tYPEField = value
                Me.RaisePropertyChanged("TYPE")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting ETAT does not touch ETATSpecified, so assigning a value alone is not enough for
        ''' it to appear in the output; the flag must be set too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set
                Me.eTATField = value
                Me.RaisePropertyChanged("ETAT")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML, yet XmlSerializer still uses it by name.
        ''' It sets the flag True when an ETAT element is read, so a deserialized object whose input
        ''' had no ETAT reports False here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ETATSpecified() As Boolean
            Get
                Return Me.eTATFieldSpecified
            End Get
            Set
                Me.eTATFieldSpecified = value
                Me.RaisePropertyChanged("ETATSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CODE() As tCODE
            Get
                Return Me.cODEField
            End Get
            Set
                Me.cODEField = value
                Me.RaisePropertyChanged("CODE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property AFF() As tAFF
            Get
                Return Me.aFFField
            End Get
            Set
                Me.aFFField = value
                Me.RaisePropertyChanged("AFF")
            End Set
        End Property
        
        ''' <summary>
        ''' CRE is typed by the anonymous tREFVIRTCRE, so IDCRE and NOMCRE appear as direct children
        ''' of the CRE element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CRE() As tREFVIRTCRE
            Get
                Return Me.cREField
            End Get
            Set
                Me.cREField = value
                Me.RaisePropertyChanged("CRE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property NATVIR() As tNATVIR
            Get
                Return Me.nATVIRField
            End Get
            Set
                Me.nATVIRField = value
                Me.RaisePropertyChanged("NATVIR")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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
        ''' One event serves every property of the class; handlers receive only the property name
        ''' and must read the new value back from the object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters called by the
        ''' deserializer on a fresh object, before anyone subscribes, notify no one.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds two strings with no Specified flags. A member left Nothing is omitted from the output,
    ''' while an empty string produces an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tAFF
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private iDAFFField As String
        
        Private nOMAFFField As String
        
        ''' <summary>
        ''' IDAFF always precedes NOMAFF in the XML, whatever order a caller assigns them, because
        ''' the sequence comes from Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDAFF() As String
            Get
                Return Me.iDAFFField
            End Get
            Set
                Me.iDAFFField = value
                Me.RaisePropertyChanged("IDAFF")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NOMAFF() As String
            Get
                Return Me.nOMAFFField
            End Get
            Set
                Me.nOMAFFField = value
                Me.RaisePropertyChanged("NOMAFF")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' AnonymousType marks the schema type as nameless, so this class describes only the inline
    ''' content of tREFVIRT's CRE element. Its layout matches tAFF member for member: an identifier
    ''' string at Order 0 and a name string at Order 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tREFVIRTCRE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private iDCREField As String
        
        Private nOMCREField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IDCRE() As String
            Get
                Return Me.iDCREField
            End Get
            Set
                Me.iDCREField = value
                Me.RaisePropertyChanged("IDCRE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property NOMCRE() As String
            Get
                Return Me.nOMCREField
            End Get
            Set
                Me.nOMCREField = value
                Me.RaisePropertyChanged("NOMCRE")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No other class here holds a tVIREMENT. Its seven members are written at Order 0 to 6: the
    ''' two dates, DEVISE, ORIGINE, REFVIRT, then the DEST and LIB lists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tVIREMENT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type with no Specified flag, so DTCREAT is always written. A never-set
        ''' instance carries Date.MinValue, which is emitted as that date rather than omitted.
        ''' </summary>
        Private dTCREATField As Date
        
        ''' <summary>
        ''' DTEFFET follows the same rule, and nothing in these classes compares it with DTCREAT.
        ''' </summary>
        Private dTEFFETField As Date
        
        Private dEVISEField As String
        
        Private oRIGINEField As tVIREMENTORIGINE
        
        Private rEFVIRTField As tREFVIRT
        
        ''' <summary>
        ''' One slot per DEST entry, each pairing its own tCPT with an amount. Nothing in these
        ''' classes relates those amounts to ORIGINE's MNTO.
        ''' </summary>
        Private lIDESTField() As tVIREMENTDEST
        
        Private lIBSField() As tLIB
        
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
        
        ''' <summary>
        ''' DEVISE is a plain string. No content or length check exists here, so any validation has
        ''' to happen before assignment or on the receiving side.
        ''' </summary>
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
        
        ''' <summary>
        ''' A single object, not a list: the output holds at most one ORIGINE element, and none when
        ''' this is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ORIGINE() As tVIREMENTORIGINE
            Get
                Return Me.oRIGINEField
            End Get
            Set
                Me.oRIGINEField = value
                Me.RaisePropertyChanged("ORIGINE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property REFVIRT() As tREFVIRT
            Get
                Return Me.rEFVIRTField
            End Get
            Set
                Me.rEFVIRTField = value
                Me.RaisePropertyChanged("REFVIRT")
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapper pattern as VALIDS: a LIDEST element holds one DEST element per
        ''' tVIREMENTDEST entry, and the wrapper is omitted when the array is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("DEST", IsNullable:=false)>  _
        Public Property LIDEST() As tVIREMENTDEST()
            Get
                Return Me.lIDESTField
            End Get
            Set
                Me.lIDESTField = value
                Me.RaisePropertyChanged("LIDEST")
            End Set
        End Property
        
        ''' <summary>
        ''' LIBS uses the same pattern with LIB items of type tLIB. It is last in the sequence, so a
        ''' member added after it takes Order 7.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Anonymous content of the ORIGINE element: a tCPT block, then the Decimal MNTO, then
    ''' NOMDOINIT, in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tVIREMENTORIGINE
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cPTOField As tCPT
        
        ''' <summary>
        ''' Decimal has no Specified companion, so MNTO is always emitted, and a never-set amount
        ''' goes out as 0. Decimal holds exact base-ten values, so 0.1 plus 0.2 stays exactly 0.3.
        ''' </summary>
        Private mNTOField As Decimal
        
        Private nOMDOINITField As String
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MNTO() As Decimal
            Get
                Return Me.mNTOField
            End Get
            Set
                Me.mNTOField = value
                Me.RaisePropertyChanged("MNTO")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NOMDOINIT() As String
            Get
                Return Me.nOMDOINITField
            End Get
            Set
                Me.nOMDOINITField = value
                Me.RaisePropertyChanged("NOMDOINIT")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The account block is reused as CPTO under ORIGINE and as CPTDEST under each DEST, so a
    ''' change to this class alters both places in the XML. It has fifteen string members at Order 0
    ''' to 14.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tCPT
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every field is a String that starts as Nothing, and each Nothing one is skipped on
        ''' output, so a partly filled account yields only the elements that were assigned.
        ''' </summary>
        Private cPYField As String
        
        Private cTRField As String
        
        Private bBANField As String
        
        Private cBQField As String
        
        Private cGUField As String
        
        Private cPTField As String
        
        Private cLERIBField As String
        
        Private nomField As String
        
        Private adresseField As String
        
        Private codePaysField As String
        
        Private nomBqField As String
        
        Private adresseBqField As String
        
        Private codePaysBqField As String
        
        Private codeBicField As String
        
        Private titulaireField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CPY() As String
            Get
                Return Me.cPYField
            End Get
            Set
                Me.cPYField = value
                Me.RaisePropertyChanged("CPY")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CTR() As String
            Get
                Return Me.cTRField
            End Get
            Set
                Me.cTRField = value
                Me.RaisePropertyChanged("CTR")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property BBAN() As String
            Get
                Return Me.bBANField
            End Get
            Set
                Me.bBANField = value
                Me.RaisePropertyChanged("BBAN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CBQ() As String
            Get
                Return Me.cBQField
            End Get
            Set
                Me.cBQField = value
                Me.RaisePropertyChanged("CBQ")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CGU() As String
            Get
                Return Me.cGUField
            End Get
            Set
                Me.cGUField = value
                Me.RaisePropertyChanged("CGU")
            End Set
        End Property
        
        ''' <summary>
        ''' This CPT property is a plain string element inside the account block. It is distinct
        ''' from the tCPT type and from the CPTO and CPTDEST properties that hold whole blocks.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CPT() As String
            Get
                Return Me.cPTField
            End Get
            Set
                Me.cPTField = value
                Me.RaisePropertyChanged("CPT")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CLERIB() As String
            Get
                Return Me.cLERIBField
            End Get
            Set
                Me.cLERIBField = value
                Me.RaisePropertyChanged("CLERIB")
            End Set
        End Property
        
        ''' <summary>
        ''' From here on the element names are mixed-case, such as Nom and Adresse. XML names are
        ''' case-sensitive, so changing their case changes the element names the serializer writes
        ''' and expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Nom() As String
            Get
                Return Me.nomField
            End Get
            Set
                Me.nomField = value
                Me.RaisePropertyChanged("Nom")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Adresse() As String
            Get
                Return Me.adresseField
            End Get
            Set
                Me.adresseField = value
                Me.RaisePropertyChanged("Adresse")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CodePays() As String
            Get
                Return Me.codePaysField
            End Get
            Set
                Me.codePaysField = value
                Me.RaisePropertyChanged("CodePays")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property NomBq() As String
            Get
                Return Me.nomBqField
            End Get
            Set
                Me.nomBqField = value
                Me.RaisePropertyChanged("NomBq")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property AdresseBq() As String
            Get
                Return Me.adresseBqField
            End Get
            Set
                Me.adresseBqField = value
                Me.RaisePropertyChanged("AdresseBq")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property CodePaysBq() As String
            Get
                Return Me.codePaysBqField
            End Get
            Set
                Me.codePaysBqField = value
                Me.RaisePropertyChanged("CodePaysBq")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property CodeBic() As String
            Get
                Return Me.codeBicField
            End Get
            Set
                Me.codeBicField = value
                Me.RaisePropertyChanged("CodeBic")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property Titulaire() As String
            Get
                Return Me.titulaireField
            End Get
            Set
                Me.titulaireField = value
                Me.RaisePropertyChanged("Titulaire")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Anonymous content of each DEST item inside LIDEST, laid out like tVIREMENTORIGINE: an
    ''' account, a Decimal amount, then a name string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="types.schema.notaire.edi.icdc.fr")>  _
    Public Class tVIREMENTDEST
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cPTDESTField As tCPT
        
        ''' <summary>
        ''' MNTDEST follows the MNTO rule: it is always written, and is 0 when never set.
        ''' </summary>
        Private mNTDESTField As Decimal
        
        Private nOMBENEFULTField As String
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MNTDEST() As Decimal
            Get
                Return Me.mNTDESTField
            End Get
            Set
                Me.mNTDESTField = value
                Me.RaisePropertyChanged("MNTDEST")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property NOMBENEFULT() As String
            Get
                Return Me.nOMBENEFULTField
            End Get
            Set
                Me.nOMBENEFULTField = value
                Me.RaisePropertyChanged("NOMBENEFULT")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run synchronously on the thread that made the assignment, and they finish
            ' before the setter returns to its caller.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
