' Defines the data classes that the .NET XmlSerializer maps to and from the XML of this EDI
' exchange: transfers (tVIREMENT), closures (tCLOTURE), operation notices (tAVOPERE with its tMSG
' messages) and statements (tEXTRAIT), plus shared pieces such as account details (tCPT),
' references (tCODE, tAFF) and numbered text lines (tLIB). No class holds logic. Each public
' property only reads or writes its private backing field, and the serializer walks the object
' graph through those properties to write nested elements named exactly after them. To build a
' message, a caller fills a root object and its children from the top down and passes it to
' XmlSerializer; reading runs the same path in reverse. Several classes sit under more than one
' parent, so a change to tCPT, tLIB, tCODE, tAFF or the reference classes changes every message
' that uses them. Optional value-type elements are switched on by companion ...Specified flags,
' which callers must set.
Imports System.Xml.Serialization

Namespace EDI_Notarial_2017

#Region "Structures de Virement"

    ''' <summary>
    ''' Root of a transfer: header dates and currency, one origin account with its amount (ORIGINE),
    ''' any number of destinations (LIDEST), reference data (REFVIRT) and text lines (LIBS). The
    ''' XmlType namespace puts the type in the schema namespace that every class here shares. The
    ''' Serializable, DebuggerStepThrough and DesignerCategory attributes affect runtime field
    ''' serialization, debugger stepping and designer view only, not the XML shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tVIREMENT

        ''' <summary>
        ''' DTCREAT and DTEFFET carry no DataType, so they are written as full xs:dateTime values
        ''' that include the time of day. They have no Specified companion, so they are always
        ''' written; if left unset, they go out as DateTime.MinValue, 0001-01-01T00:00:00.
        ''' </summary>
        Private dTCREATField As Date

        Private dTEFFETField As Date

        ''' <summary>
        ''' A reference-type member left Nothing is simply left out of the XML, so a transfer
        ''' without DEVISE serializes with no DEVISE element.
        ''' </summary>
        Private dEVISEField As String

        Private oRIGINEField As tVIREMENTORIGINE

        Private rEFVIRTField As tREFVIRT

        ''' <summary>
        ''' A Nothing array writes no LIDEST element at all, while an empty array writes an empty
        ''' LIDEST wrapper. Because IsNullable is False, Nothing entries inside the array are
        ''' skipped instead of being written as nil elements.
        ''' </summary>
        Private lIDESTField() As tVIREMENTDEST

        Private lIBSField() As tLIB

        ''' <summary>
        ''' The serializer normally writes elements in the order the properties are declared. Moving
        ''' a property therefore moves its element in the output.
        ''' </summary>
        Public Property DTCREAT() As Date
            Get
                Return Me.dTCREATField
            End Get
            Set(ByVal value As Date)
                Me.dTCREATField = value
            End Set
        End Property

        Public Property DTEFFET() As Date
            Get
                Return Me.dTEFFETField
            End Get
            Set(ByVal value As Date)
                Me.dTEFFETField = value
            End Set
        End Property

        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set(ByVal value As String)
                Me.dEVISEField = value
            End Set
        End Property

        Public Property ORIGINE() As tVIREMENTORIGINE
            Get
                Return Me.oRIGINEField
            End Get
            Set(ByVal value As tVIREMENTORIGINE)
                Me.oRIGINEField = value
            End Set
        End Property

        Public Property REFVIRT() As tREFVIRT
            Get
                Return Me.rEFVIRTField
            End Get
            Set(ByVal value As tREFVIRT)
                Me.rEFVIRTField = value
            End Set
        End Property

        ''' <summary>
        ''' Each array item becomes a DEST child of a LIDEST wrapper. For example, two tVIREMENTDEST
        ''' objects give LIDEST holding two DEST elements, each with CPTDEST, MNTDEST and
        ''' NOMBENEFULT in that order.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("DEST", IsNullable:=False)> _
        Public Property LIDEST() As tVIREMENTDEST()
            Get
                Return Me.lIDESTField
            End Get
            Set(ByVal value As tVIREMENTDEST())
                Me.lIDESTField = value
            End Set
        End Property

        ''' <summary>
        ''' LIBS follows the same wrapper pattern, with LIB children of the shared tLIB type.
        ''' tCLOTURE uses the identical shape.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=False)> _
        Public Property LIBS() As tLIB()
            Get
                Return Me.lIBSField
            End Get
            Set(ByVal value As tLIB())
                Me.lIBSField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' AnonymousType means the schema defines this type inline under the ORIGINE element instead of
    ''' as a named type. The class name therefore exists only on the .NET side: renaming the class
    ''' leaves the XML unchanged, but renaming a property changes its element name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tVIREMENTORIGINE

        Private cPTOField As tCPT

        ''' <summary>
        ''' MNTO has no Specified flag, so it is always written, and an unset amount goes out as 0.
        ''' Decimals are written in invariant culture with a period as the separator, and their
        ''' scale is kept, so 1500.50D is written as 1500.50. Compare tCLOTUREORIGINE_CLOT, where
        ''' the same element is optional.
        ''' </summary>
        Private mNTOField As Decimal

        Private nOMDOINITField As String

        Public Property CPTO() As tCPT
            Get
                Return Me.cPTOField
            End Get
            Set(ByVal value As tCPT)
                Me.cPTOField = value
            End Set
        End Property

        Public Property MNTO() As Decimal
            Get
                Return Me.mNTOField
            End Get
            Set(ByVal value As Decimal)
                Me.mNTOField = value
            End Set
        End Property

        Public Property NOMDOINIT() As String
            Get
                Return Me.nOMDOINITField
            End Get
            Set(ByVal value As String)
                Me.nOMDOINITField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One account shape serves every account in these messages: the transfer origin and
    ''' destinations, both sides of a closure, and the account a statement relates to. Every member
    ''' is a string and none is required by the class, so any member left Nothing is absent from the
    ''' XML. Which combination of members to fill is up to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCPT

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

        ''' <summary>
        ''' The element names copy the property spelling exactly, and XML is case-sensitive. The
        ''' first seven members are therefore written in upper case, while Nom, Adresse and the
        ''' later members keep their mixed case; a reader expecting NOM would not match.
        ''' </summary>
        Public Property CPY() As String
            Get
                Return Me.cPYField
            End Get
            Set(ByVal value As String)
                Me.cPYField = value
            End Set
        End Property

        Public Property CTR() As String
            Get
                Return Me.cTRField
            End Get
            Set(ByVal value As String)
                Me.cTRField = value
            End Set
        End Property

        Public Property BBAN() As String
            Get
                Return Me.bBANField
            End Get
            Set(ByVal value As String)
                Me.bBANField = value
            End Set
        End Property

        Public Property CBQ() As String
            Get
                Return Me.cBQField
            End Get
            Set(ByVal value As String)
                Me.cBQField = value
            End Set
        End Property

        Public Property CGU() As String
            Get
                Return Me.cGUField
            End Get
            Set(ByVal value As String)
                Me.cGUField = value
            End Set
        End Property

        Public Property CPT() As String
            Get
                Return Me.cPTField
            End Get
            Set(ByVal value As String)
                Me.cPTField = value
            End Set
        End Property

        Public Property CLERIB() As String
            Get
                Return Me.cLERIBField
            End Get
            Set(ByVal value As String)
                Me.cLERIBField = value
            End Set
        End Property

        ''' <summary>
        ''' Nom through CodePays and NomBq through CodePaysBq form two parallel groups of name,
        ''' address and country code. The code does nothing to keep the two groups consistent.
        ''' </summary>
        Public Property Nom() As String
            Get
                Return Me.nomField
            End Get
            Set(ByVal value As String)
                Me.nomField = value
            End Set
        End Property

        Public Property Adresse() As String
            Get
                Return Me.adresseField
            End Get
            Set(ByVal value As String)
                Me.adresseField = value
            End Set
        End Property

        Public Property CodePays() As String
            Get
                Return Me.codePaysField
            End Get
            Set(ByVal value As String)
                Me.codePaysField = value
            End Set
        End Property

        Public Property NomBq() As String
            Get
                Return Me.nomBqField
            End Get
            Set(ByVal value As String)
                Me.nomBqField = value
            End Set
        End Property

        Public Property AdresseBq() As String
            Get
                Return Me.adresseBqField
            End Get
            Set(ByVal value As String)
                Me.adresseBqField = value
            End Set
        End Property

        Public Property CodePaysBq() As String
            Get
                Return Me.codePaysBqField
            End Get
            Set(ByVal value As String)
                Me.codePaysBqField = value
            End Set
        End Property

        Public Property CodeBic() As String
            Get
                Return Me.codeBicField
            End Get
            Set(ByVal value As String)
                Me.codeBicField = value
            End Set
        End Property

        Public Property Titulaire() As String
            Get
                Return Me.titulaireField
            End Get
            Set(ByVal value As String)
                Me.titulaireField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reference block of a transfer. It also appears as a possible message key value in
    ''' tMSGCLEMSGVCLEMSG.REFVIRT, so changing it changes both the transfer and any message that
    ''' points back at one. Compared with tREFCLOT, it adds TYPE, CRE, NATVIR and CATVIR.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tREFVIRT

        ''' <summary>
        ''' Serialized as a VALIDS wrapper with one VALID child per item. Nothing arrays and Nothing
        ''' items behave as for LIDEST.
        ''' </summary>
        Private vALIDSField() As tVALIDSVALID

        Private iDCLTField As String

        Private nOMCLTField As String

        Private tYPEField As tTYPE

        ''' <summary>
        ''' ETAT is paired with ETATSpecified through the serializer's Specified naming pattern.
        ''' When the flag is False, ETAT is not written whatever its value. On read, the serializer
        ''' sets the flag to True only if an ETAT element was present.
        ''' </summary>
        Private eTATField As tETAT

        ''' <summary>
        ''' After deserializing, check ETATSpecified before using ETAT. An absent element leaves
        ''' ETAT at its default value, which looks the same as a real value.
        ''' </summary>
        Private eTATFieldSpecified As Boolean

        Private cODEField As tCODE

        Private aFFField As tAFF

        Private cREField As tREFVIRTCRE

        Private nATVIRField As tNATVIR

        Private cATVIRField As tCATVIR

        <System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=False)> _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set(ByVal value As tVALIDSVALID())
                Me.vALIDSField = value
            End Set
        End Property

        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set(ByVal value As String)
                Me.iDCLTField = value
            End Set
        End Property

        Public Property NOMCLT() As String
            Get
                Return Me.nOMCLTField
            End Get
            Set(ByVal value As String)
                Me.nOMCLTField = value
            End Set
        End Property

        Public Property TYPE() As tTYPE
            Get
                Return Me.tYPEField
            End Get
            Set(ByVal value As tTYPE)
                Me.tYPEField = value
            End Set
        End Property

        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set(ByVal value As tETAT)
                Me.eTATField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. Without it, the flag would be written as
        ''' an ETATSpecified element of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ETATSpecified() As Boolean
            Get
                Return Me.eTATFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.eTATFieldSpecified = value
            End Set
        End Property

        Public Property CODE() As tCODE
            Get
                Return Me.cODEField
            End Get
            Set(ByVal value As tCODE)
                Me.cODEField = value
            End Set
        End Property

        Public Property AFF() As tAFF
            Get
                Return Me.aFFField
            End Get
            Set(ByVal value As tAFF)
                Me.aFFField = value
            End Set
        End Property

        ''' <summary>
        ''' CRE is an anonymous inline type, so only its IDCRE and NOMCRE children appear in the XML
        ''' under CRE.
        ''' </summary>
        Public Property CRE() As tREFVIRTCRE
            Get
                Return Me.cREField
            End Get
            Set(ByVal value As tREFVIRTCRE)
                Me.cREField = value
            End Set
        End Property

        Public Property NATVIR() As tNATVIR
            Get
                Return Me.nATVIRField
            End Get
            Set(ByVal value As tNATVIR)
                Me.nATVIRField = value
            End Set
        End Property

        Public Property CATVIR() As tCATVIR
            Get
                Return Me.cATVIRField
            End Get
            Set(ByVal value As tCATVIR)
                Me.cATVIRField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifier and name pair used only by tREFVIRT.CRE. Both members are strings and are dropped
    ''' from the output when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tREFVIRTCRE

        Private iDCREField As String

        Private nOMCREField As String

        Public Property IDCRE() As String
            Get
                Return Me.iDCREField
            End Get
            Set(ByVal value As String)
                Me.iDCREField = value
            End Set
        End Property

        Public Property NOMCRE() As String
            Get
                Return Me.nOMCREField
            End Get
            Set(ByVal value As String)
                Me.nOMCREField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Named schema type pairing an identifier with a text label. It has the same two-string shape
    ''' as tCATVIR, tAFF and tREFVIRTCRE, but each is a separate type, so the element names differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tNATVIR

        Private iDNATVIRField As String

        Private lIBNATVIRField As String

        Public Property IDNATVIR() As String
            Get
                Return Me.iDNATVIRField
            End Get
            Set(ByVal value As String)
                Me.iDNATVIRField = value
            End Set
        End Property

        Public Property LIBNATVIR() As String
            Get
                Return Me.lIBNATVIRField
            End Get
            Set(ByVal value As String)
                Me.lIBNATVIRField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same identifier-and-label shape as tNATVIR, written under CATVIR with IDCATVIR and LIBCATVIR
    ''' children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCATVIR

        Private iDCATVIRField As String

        Private lIBCATVIRField As String

        Public Property IDCATVIR() As String
            Get
                Return Me.iDCATVIRField
            End Get
            Set(ByVal value As String)
                Me.iDCATVIRField = value
            End Set
        End Property

        Public Property LIBCATVIR() As String
            Get
                Return Me.lIBCATVIRField
            End Get
            Set(ByVal value As String)
                Me.lIBCATVIRField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One DEST entry of a transfer, made of an account, an amount and a name. MNTDEST is always
    ''' written, and an unset amount is written as 0. The code does not compare the destination
    ''' amounts with ORIGINE.MNTO; any such consistency is up to the code that fills them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tVIREMENTDEST

        ''' <summary>
        ''' Holds a reference to a tCPT, so the same account object can be assigned to several
        ''' destinations. Each destination then writes its own copy of that account in the XML.
        ''' </summary>
        Private cPTDESTField As tCPT

        Private mNTDESTField As Decimal

        Private nOMBENEFULTField As String

        Public Property CPTDEST() As tCPT
            Get
                Return Me.cPTDESTField
            End Get
            Set(ByVal value As tCPT)
                Me.cPTDESTField = value
            End Set
        End Property

        Public Property MNTDEST() As Decimal
            Get
                Return Me.mNTDESTField
            End Get
            Set(ByVal value As Decimal)
                Me.mNTDESTField = value
            End Set
        End Property

        Public Property NOMBENEFULT() As String
            Get
                Return Me.nOMBENEFULTField
            End Get
            Set(ByVal value As String)
                Me.nOMBENEFULTField = value
            End Set
        End Property
    End Class

#End Region

#Region "Structures de Cloture / Ouverture"

    ''' <summary>
    ''' Closure message with the same header fields as tVIREMENT, but with a single destination
    ''' (DEST_CLOT) instead of an array. Its origin and destination types make the amounts optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCLOTURE

        Private dTCREATField As Date

        Private dTEFFETField As Date

        Private dEVISEField As String

        ''' <summary>
        ''' The element name keeps the underscore exactly as the property is spelled, so it is
        ''' written as ORIGINE_CLOT.
        ''' </summary>
        Private oRIGINE_CLOTField As tCLOTUREORIGINE_CLOT

        Private rEFCLOTField As tREFCLOT

        ''' <summary>
        ''' A single object rather than an array, so a closure has at most one destination element.
        ''' Leaving it Nothing omits DEST_CLOT entirely.
        ''' </summary>
        Private dEST_CLOTField As tCLOTUREDEST_CLOT

        Private lIBSField() As tLIB

        Public Property DTCREAT() As Date
            Get
                Return Me.dTCREATField
            End Get
            Set(ByVal value As Date)
                Me.dTCREATField = value
            End Set
        End Property

        Public Property DTEFFET() As Date
            Get
                Return Me.dTEFFETField
            End Get
            Set(ByVal value As Date)
                Me.dTEFFETField = value
            End Set
        End Property

        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set(ByVal value As String)
                Me.dEVISEField = value
            End Set
        End Property

        Public Property ORIGINE_CLOT() As tCLOTUREORIGINE_CLOT
            Get
                Return Me.oRIGINE_CLOTField
            End Get
            Set(ByVal value As tCLOTUREORIGINE_CLOT)
                Me.oRIGINE_CLOTField = value
            End Set
        End Property

        Public Property REFCLOT() As tREFCLOT
            Get
                Return Me.rEFCLOTField
            End Get
            Set(ByVal value As tREFCLOT)
                Me.rEFCLOTField = value
            End Set
        End Property

        Public Property DEST_CLOT() As tCLOTUREDEST_CLOT
            Get
                Return Me.dEST_CLOTField
            End Get
            Set(ByVal value As tCLOTUREDEST_CLOT)
                Me.dEST_CLOTField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=False)> _
        Public Property LIBS() As tLIB()
            Get
                Return Me.lIBSField
            End Get
            Set(ByVal value As tLIB())
                Me.lIBSField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reference block of a closure. It has the same VALIDS, IDCLT, NOMCLT, ETAT, CODE and AFF
    ''' members as tREFVIRT but no TYPE, CRE, NATVIR or CATVIR. Because tCODE, tAFF and tVALIDSVALID
    ''' are shared, one routine that builds those parts can fill both reference types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tREFCLOT

        Private vALIDSField() As tVALIDSVALID

        Private iDCLTField As String

        Private nOMCLTField As String

        ''' <summary>
        ''' Same optional pattern as in tREFVIRT: ETAT is written only while ETATSpecified is True,
        ''' and after a read it is meaningful only when that flag is True.
        ''' </summary>
        Private eTATField As tETAT

        Private eTATFieldSpecified As Boolean

        Private cODEField As tCODE

        Private aFFField As tAFF

        <System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=False)> _
        Public Property VALIDS() As tVALIDSVALID()
            Get
                Return Me.vALIDSField
            End Get
            Set(ByVal value As tVALIDSVALID())
                Me.vALIDSField = value
            End Set
        End Property

        Public Property IDCLT() As String
            Get
                Return Me.iDCLTField
            End Get
            Set(ByVal value As String)
                Me.iDCLTField = value
            End Set
        End Property

        Public Property NOMCLT() As String
            Get
                Return Me.nOMCLTField
            End Get
            Set(ByVal value As String)
                Me.nOMCLTField = value
            End Set
        End Property

        Public Property ETAT() As tETAT
            Get
                Return Me.eTATField
            End Get
            Set(ByVal value As tETAT)
                Me.eTATField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ETATSpecified() As Boolean
            Get
                Return Me.eTATFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.eTATFieldSpecified = value
            End Set
        End Property

        Public Property CODE() As tCODE
            Get
                Return Me.cODEField
            End Get
            Set(ByVal value As tCODE)
                Me.cODEField = value
            End Set
        End Property

        Public Property AFF() As tAFF
            Get
                Return Me.aFFField
            End Get
            Set(ByVal value As tAFF)
                Me.aFFField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Inline anonymous type for ORIGINE_CLOT. Unlike tVIREMENTORIGINE it has no NOMDOINIT, and its
    ''' amount is optional.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCLOTUREORIGINE_CLOT

        Private cPTOField As tCPT

        ''' <summary>
        ''' Setting MNTO does not set MNTOSpecified. For example, MNTO = 250 with the flag left
        ''' False writes only CPTO; both must be set for MNTO to be written as 250.
        ''' </summary>
        Private mNTOField As Decimal

        ''' <summary>
        ''' On read, this flag becomes True only when an MNTO element was present. When it is False,
        ''' MNTO stays 0 and does not mean a zero amount was sent.
        ''' </summary>
        Private mNTOFieldSpecified As Boolean

        Public Property CPTO() As tCPT
            Get
                Return Me.cPTOField
            End Get
            Set(ByVal value As tCPT)
                Me.cPTOField = value
            End Set
        End Property

        Public Property MNTO() As Decimal
            Get
                Return Me.mNTOField
            End Get
            Set(ByVal value As Decimal)
                Me.mNTOField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MNTOSpecified() As Boolean
            Get
                Return Me.mNTOFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.mNTOFieldSpecified = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Named schema type, unlike its anonymous origin counterpart, but with the same
    ''' optional-amount pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCLOTUREDEST_CLOT

        Private cPTDESTField As tCPT

        Private mNTDESTField As Decimal

        ''' <summary>
        ''' Works like MNTOSpecified: MNTDEST is written only while this flag is True, and after a
        ''' read the flag shows whether the element was present.
        ''' </summary>
        Private mNTDESTFieldSpecified As Boolean

        Public Property CPTDEST() As tCPT
            Get
                Return Me.cPTDESTField
            End Get
            Set(ByVal value As tCPT)
                Me.cPTDESTField = value
            End Set
        End Property

        Public Property MNTDEST() As Decimal
            Get
                Return Me.mNTDESTField
            End Get
            Set(ByVal value As Decimal)
                Me.mNTDESTField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MNTDESTSpecified() As Boolean
            Get
                Return Me.mNTDESTFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.mNTDESTFieldSpecified = value
            End Set
        End Property
    End Class

#End Region

#Region "Structures d'Avis d'Opéré"

    ''' <summary>
    ''' Operation notice holding slots for a transfer, a closure and an opening, followed by any
    ''' number of MSG elements. Each slot is written only when it is not Nothing. The class itself
    ''' does not limit how many slots are filled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tAVOPERE

        Private vIREMENTField As tVIREMENT

        Private cLOTUREField As tCLOTURE

        Private oUVERTUREField As tOUVERTURE

        ''' <summary>
        ''' The messages of the notice; see the MSG property for how they are written.
        ''' </summary>
        Private mSGField() As tMSG

        Public Property VIREMENT() As tVIREMENT
            Get
                Return Me.vIREMENTField
            End Get
            Set(ByVal value As tVIREMENT)
                Me.vIREMENTField = value
            End Set
        End Property

        Public Property CLOTURE() As tCLOTURE
            Get
                Return Me.cLOTUREField
            End Get
            Set(ByVal value As tCLOTURE)
                Me.cLOTUREField = value
            End Set
        End Property

        Public Property OUVERTURE() As tOUVERTURE
            Get
                Return Me.oUVERTUREField
            End Get
            Set(ByVal value As tOUVERTURE)
                Me.oUVERTUREField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array writes the items flat, with no wrapper element. Each tMSG becomes
        ''' a sibling MSG element directly under the notice, unlike the wrapped LIBS, LIDEST or
        ''' VALIDS lists. A Nothing or empty array writes no MSG at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("MSG")> _
        Public Property MSG() As tMSG()
            Get
                Return Me.mSGField
            End Get
            Set(ByVal value As tMSG())
                Me.mSGField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One message, made of flat INFOMSG entries followed by a REFMSG wrapper of CLEMSG keys that
    ''' identify what the message refers to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSG

        Private iNFOMSGField() As tMSGINFOMSG

        Private rEFMSGField() As tMSGCLEMSG

        ''' <summary>
        ''' Repeats INFOMSG directly inside MSG, with no wrapper, in the same way as MSG inside the
        ''' notice.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("INFOMSG")> _
        Public Property INFOMSG() As tMSGINFOMSG()
            Get
                Return Me.iNFOMSGField
            End Get
            Set(ByVal value As tMSGINFOMSG())
                Me.iNFOMSGField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapped list: a single REFMSG element containing one CLEMSG child per key. Nothing keys
        ''' are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CLEMSG", IsNullable:=False)> _
        Public Property REFMSG() As tMSGCLEMSG()
            Get
                Return Me.rEFMSGField
            End Get
            Set(ByVal value As tMSGCLEMSG())
                Me.rEFMSGField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Details of one message entry: its type, a numeric identifier, a label and a complement text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSGINFOMSG

        Private tYPEMSGField As tTYPEMSG

        Private iDMSGField As String

        Private lIBMSGField As String

        Private cPLMSGField As String

        Public Property TYPEMSG() As tTYPEMSG
            Get
                Return Me.tYPEMSGField
            End Get
            Set(ByVal value As tTYPEMSG)
                Me.tYPEMSGField = value
            End Set
        End Property

        ''' <summary>
        ''' xs:integer has no fixed size, so the serializer maps it to a String. The caller supplies
        ''' the digits, for example "42"; this property performs no numeric check.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property IDMSG() As String
            Get
                Return Me.iDMSGField
            End Get
            Set(ByVal value As String)
                Me.iDMSGField = value
            End Set
        End Property

        Public Property LIBMSG() As String
            Get
                Return Me.lIBMSGField
            End Get
            Set(ByVal value As String)
                Me.lIBMSGField = value
            End Set
        End Property

        Public Property CPLMSG() As String
            Get
                Return Me.cPLMSGField
            End Get
            Set(ByVal value As String)
                Me.cPLMSGField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Names a key, gives its type and holds its value. The value can take several forms, described
    ''' in tMSGCLEMSGVCLEMSG.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSGCLEMSG

        Private nOMCLEMSGField As String

        Private tYPECLEMSGField As tTYPECLEMSG

        Private vCLEMSGField As tMSGCLEMSGVCLEMSG

        Public Property NOMCLEMSG() As String
            Get
                Return Me.nOMCLEMSGField
            End Get
            Set(ByVal value As String)
                Me.nOMCLEMSGField = value
            End Set
        End Property

        Public Property TYPECLEMSG() As tTYPECLEMSG
            Get
                Return Me.tYPECLEMSGField
            End Get
            Set(ByVal value As tTYPECLEMSG)
                Me.tYPECLEMSGField = value
            End Set
        End Property

        Public Property VCLEMSG() As tMSGCLEMSGVCLEMSG
            Get
                Return Me.vCLEMSGField
            End Get
            Set(ByVal value As tMSGCLEMSGVCLEMSG)
                Me.vCLEMSGField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Value of a message key, with five possible slots: an integer, a string, or a transfer,
    ''' closure or opening reference. The serializer writes each non-Nothing slot as its own
    ''' element, in declaration order, and nothing here limits how many are set. Readers should
    ''' check which slot is filled. For example, a key pointing at a transfer has REFVIRT set and
    ''' the other four left Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tMSGCLEMSGVCLEMSG

        Private entierField As String

        Private chaineField As String

        Private rEFVIRTField As tREFVIRT

        Private rEFCLOTField As tREFCLOT

        Private rEFOUVField As tREFOUV

        ''' <summary>
        ''' Same string-backed xs:integer mapping as IDMSG: the text is written as it stands.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property Entier() As String
            Get
                Return Me.entierField
            End Get
            Set(ByVal value As String)
                Me.entierField = value
            End Set
        End Property

        Public Property Chaine() As String
            Get
                Return Me.chaineField
            End Get
            Set(ByVal value As String)
                Me.chaineField = value
            End Set
        End Property

        ''' <summary>
        ''' These slots reuse the full reference classes, so a key can carry a complete tREFVIRT or
        ''' tREFCLOT, with its CODE and AFF blocks, rather than just an identifier.
        ''' </summary>
        Public Property REFVIRT() As tREFVIRT
            Get
                Return Me.rEFVIRTField
            End Get
            Set(ByVal value As tREFVIRT)
                Me.rEFVIRTField = value
            End Set
        End Property

        Public Property REFCLOT() As tREFCLOT
            Get
                Return Me.rEFCLOTField
            End Get
            Set(ByVal value As tREFCLOT)
                Me.rEFCLOTField = value
            End Set
        End Property

        Public Property REFOUV() As tREFOUV
            Get
                Return Me.rEFOUVField
            End Get
            Set(ByVal value As tREFOUV)
                Me.rEFOUVField = value
            End Set
        End Property
    End Class

#End Region

#Region "Structures d'Extraits"

    ''' <summary>
    ''' Statement for a period: a timestamp, start and end dates, currency, opening and closing
    ''' balances, an operation count, the account concerned, and the statement lines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tEXTRAIT

        ''' <summary>
        ''' TIMESTAMP has no DataType and so keeps its time of day, whereas DTDEB and DTFIN below
        ''' are written as dates only.
        ''' </summary>
        Private tIMESTAMPField As Date

        Private dTDEBField As Date

        Private dTFINField As Date

        Private dEVISEField As String

        ''' <summary>
        ''' Both balances are always written, and 0 when unset. The code does not check that
        ''' SOLDEFIN equals SOLDEDEB plus the lines.
        ''' </summary>
        Private sOLDEDEBField As Decimal

        Private sOLDEFINField As Decimal

        Private nBOPEField As String

        Private cPTRELField As tCPT

        Private lIGNESField() As tEXTRAITLIGNE

        Public Property TIMESTAMP() As Date
            Get
                Return Me.tIMESTAMPField
            End Get
            Set(ByVal value As Date)
                Me.tIMESTAMPField = value
            End Set
        End Property

        ''' <summary>
        ''' DataType date writes only the calendar date. A value set with a time of 14:30 loses the
        ''' 14:30 on write and reads back at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
        Public Property DTDEB() As Date
            Get
                Return Me.dTDEBField
            End Get
            Set(ByVal value As Date)
                Me.dTDEBField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
        Public Property DTFIN() As Date
            Get
                Return Me.dTFINField
            End Get
            Set(ByVal value As Date)
                Me.dTFINField = value
            End Set
        End Property

        Public Property DEVISE() As String
            Get
                Return Me.dEVISEField
            End Get
            Set(ByVal value As String)
                Me.dEVISEField = value
            End Set
        End Property

        Public Property SOLDEDEB() As Decimal
            Get
                Return Me.sOLDEDEBField
            End Get
            Set(ByVal value As Decimal)
                Me.sOLDEDEBField = value
            End Set
        End Property

        Public Property SOLDEFIN() As Decimal
            Get
                Return Me.sOLDEFINField
            End Get
            Set(ByVal value As Decimal)
                Me.sOLDEFINField = value
            End Set
        End Property

        ''' <summary>
        ''' Backed by a string because xs:nonNegativeInteger has no fixed size. The caller sets the
        ''' count, for example "3"; it is not computed from the length of LIGNES.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")> _
        Public Property NBOPE() As String
            Get
                Return Me.nBOPEField
            End Get
            Set(ByVal value As String)
                Me.nBOPEField = value
            End Set
        End Property

        Public Property CPTREL() As tCPT
            Get
                Return Me.cPTRELField
            End Get
            Set(ByVal value As tCPT)
                Me.cPTRELField = value
            End Set
        End Property

        ''' <summary>
        ''' Wrapped list: a LIGNES element with one LIGNE child per tEXTRAITLIGNE. Nothing entries
        ''' are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("LIGNE", IsNullable:=False)> _
        Public Property LIGNES() As tEXTRAITLIGNE()
            Get
                Return Me.lIGNESField
            End Get
            Set(ByVal value As tEXTRAITLIGNE())
                Me.lIGNESField = value
            End Set
        End Property
    End Class

#End Region

#Region "Structures de Communes"

    ''' <summary>
    ''' Reference set shared by tREFVIRT and tREFCLOT: a client reference, an EDI reference with an
    ''' optional date, a TC reference with an optional date, and a list of named external keys.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCODE

        Private rEFCLTField As String

        Private rEFEDIField As String

        ''' <summary>
        ''' DTEDI is written only while DTEDISpecified is True, and then as a full dateTime with its
        ''' time. Setting only the date leaves the flag False, so nothing is written.
        ''' </summary>
        Private dTEDIField As Date

        Private dTEDIFieldSpecified As Boolean

        Private rEFTCField As String

        ''' <summary>
        ''' DTTC follows the same rule, with DTTCSpecified as its switch.
        ''' </summary>
        Private dTTCField As Date

        Private dTTCFieldSpecified As Boolean

        ''' <summary>
        ''' Written as a REFEXT wrapper holding CLEEXT name/value pairs. Nothing checks for a
        ''' repeated NOMCLEEXT, so duplicates are written as given.
        ''' </summary>
        Private rEFEXTField() As tCODECLEEXT

        Public Property REFCLT() As String
            Get
                Return Me.rEFCLTField
            End Get
            Set(ByVal value As String)
                Me.rEFCLTField = value
            End Set
        End Property

        Public Property REFEDI() As String
            Get
                Return Me.rEFEDIField
            End Get
            Set(ByVal value As String)
                Me.rEFEDIField = value
            End Set
        End Property

        Public Property DTEDI() As Date
            Get
                Return Me.dTEDIField
            End Get
            Set(ByVal value As Date)
                Me.dTEDIField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DTEDISpecified() As Boolean
            Get
                Return Me.dTEDIFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.dTEDIFieldSpecified = value
            End Set
        End Property

        Public Property REFTC() As String
            Get
                Return Me.rEFTCField
            End Get
            Set(ByVal value As String)
                Me.rEFTCField = value
            End Set
        End Property

        Public Property DTTC() As Date
            Get
                Return Me.dTTCField
            End Get
            Set(ByVal value As Date)
                Me.dTTCField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DTTCSpecified() As Boolean
            Get
                Return Me.dTTCFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.dTTCFieldSpecified = value
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable:=False)> _
        Public Property REFEXT() As tCODECLEEXT()
            Get
                Return Me.rEFEXTField
            End Get
            Set(ByVal value As tCODECLEEXT())
                Me.rEFEXTField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One external key as a name/value pair of strings. Either member is left out of the XML when
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tCODECLEEXT

        Private nOMCLEEXTField As String

        Private vCLEEXTField As String

        Public Property NOMCLEEXT() As String
            Get
                Return Me.nOMCLEEXTField
            End Get
            Set(ByVal value As String)
                Me.nOMCLEEXTField = value
            End Set
        End Property

        Public Property VCLEEXT() As String
            Get
                Return Me.vCLEEXTField
            End Get
            Set(ByVal value As String)
                Me.vCLEEXTField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifier and name pair placed under AFF in both tREFVIRT and tREFCLOT. A change here
    ''' affects both reference types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tAFF

        Private iDAFFField As String

        Private nOMAFFField As String

        Public Property IDAFF() As String
            Get
                Return Me.iDAFFField
            End Get
            Set(ByVal value As String)
                Me.iDAFFField = value
            End Set
        End Property

        Public Property NOMAFF() As String
            Get
                Return Me.nOMAFFField
            End Get
            Set(ByVal value As String)
                Me.nOMAFFField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One numbered text line. It appears as the LIB items of the LIBS arrays in tVIREMENT and
    ''' tCLOTURE, and as the single LIB of tOUVERTURELIBS.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tLIB

        Private iDLIBField As String

        Private tXTLIBField As String

        ''' <summary>
        ''' Same string-backed xs:integer mapping as IDMSG. The caller supplies the digits, for
        ''' example "1" for the first line.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
        Public Property IDLIB() As String
            Get
                Return Me.iDLIBField
            End Get
            Set(ByVal value As String)
                Me.iDLIBField = value
            End Set
        End Property

        Public Property TXTLIB() As String
            Get
                Return Me.tXTLIBField
            End Get
            Set(ByVal value As String)
                Me.tXTLIBField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Anonymous inline type holding exactly one LIB. This differs from the LIBS arrays elsewhere,
    ''' which hold many LIB items inside a wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2102.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="types.schema.notaire.edi.icdc.fr")> _
    Public Class tOUVERTURELIBS

        Private lIBField As tLIB

        ''' <summary>
        ''' The brackets are needed because Lib is a reserved word in Visual Basic. The serialized
        ''' element name is still LIB.
        ''' </summary>
        Public Property [LIB]() As tLIB
            Get
                Return Me.lIBField
            End Get
            Set(ByVal value As tLIB)
                Me.lIBField = value
            End Set
        End Property
    End Class

#End Region

End Namespace
