' Declares XML-serializable classes whose public fields map one-to-one onto elements in a single
' XML namespace. They cover a request (tDEM) made of header info and a list of keyed criteria, an
' account statement (tEXTRAIT) with its lines, a closure record (tCLOTURE) with origin and
' destination amounts, and the message and reference types these share. XmlSerializer matches
' elements to fields by name, so renaming a field changes the XML it reads and writes. Optional
' value-type elements are controlled by companion Boolean fields marked XmlIgnore. Such an element
' is only written when its companion is True.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports ServiceReal.WSAdresse
Imports System.Xml.Schema

''' <summary>
''' Every class in this file declares the same XmlType namespace, which is the namespace this type
''' is serialized under.
''' </summary>
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tDEM
    Public INFODEM As tDEMINFODEM
    ''' <summary>
    ''' XmlArrayItem makes REFDEM a wrapper element holding one CLEDEM element per entry, and
    ''' IsNullable False keeps Nothing entries from being written as nil elements.
    ''' </summary>
    <XmlArrayItem("CLEDEM", IsNullable:=False)> _
    Public REFDEM() As tDEMCLEDEM
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tDEMINFODEM
    Public TYPEDEM As tDEMINFODEMTYPEDEM
    Public IDDEM As tDEMINFODEMIDDEM
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tDEMCLEDEM
    Public NOMCLEDEM As String
    Public TYPECLEDEM As tDEMCLEDEMTYPECLEDEM
    Public VCLEDEM As tDEMCLEDEMVCLEDEM
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tDEMCLEDEMVCLEDEM
    ''' <summary>
    ''' DataType date makes the serializer write only the year-month-day part, so any time of day
    ''' assigned here is dropped.
    ''' </summary>
    <XmlElement(DataType:="date")> _
    Public DTDEB As Date
    ''' <summary>
    ''' Under the XmlSerializer Specified convention, DTDEB is written only while this is True, and
    ''' reading sets it True when the element is present; leaving it False omits the date even if
    ''' DTDEB was assigned.
    ''' </summary>
    <XmlIgnore()> _
    Public DTDEBSpecified As Boolean
    <XmlElement(DataType:="date")> _
    Public DTFIN As Date
    <XmlIgnore()> _
    Public DTFINSpecified As Boolean
    Public CPTE As tCPT
    Public DEVISE As String
    Public REFVIRT As tREFVIRT
    Public REFCLOT As tREFCLOT
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tEXTRAIT
    ''' <summary>
    ''' With no DataType, TIMESTAMP is written as a full xs:dateTime including the time, unlike
    ''' DTDEB and DTFIN below.
    ''' </summary>
    Public TIMESTAMP As Date
    ''' <summary>
    ''' DTDEB and DTFIN have no Specified companion, so they are always written; an unassigned one
    ''' goes out as Date's default, the first day of year 1.
    ''' </summary>
    <XmlElement(DataType:="date")> _
    Public DTDEB As Date
    <XmlElement(DataType:="date")> _
    Public DTFIN As Date
    Public DEVISE As String
    ''' <summary>
    ''' Both balances are Decimal value types, so they are always present in the XML and an unset
    ''' balance is sent as 0.
    ''' </summary>
    Public SOLDEDEB As Decimal
    Public SOLDEFIN As Decimal
    ''' <summary>
    ''' NBOPE is typed nonNegativeInteger in the XML but held as a String, so the count comes back
    ''' as text for the caller to parse.
    ''' </summary>
    <XmlElement(DataType:="nonNegativeInteger")> _
    Public NBOPE As String

    Public CPTREL As tCPT
    <XmlArrayItem("LIGNE", IsNullable:=False)> _
    Public LIGNES() As tEXTRAITLIGNE
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tEXTRAITLIGNE
    Public COPI As String
    ''' <summary>
    ''' COPIBQ, COMREJ, IEXOCPT and IINDISP are likewise XML integers held as Strings. A Nothing
    ''' value omits the element rather than sending 0.
    ''' </summary>
    <XmlElement(DataType:="integer")> _
    Public COPIBQ As String
    <XmlElement(DataType:="integer")> _
    Public COMREJ As String
    Public NUMECR As String
    <XmlElement(DataType:="integer")> _
    Public IEXOCPT As String

    <XmlElement(DataType:="integer")> _
    Public IINDISP As String
    <XmlElement(DataType:="date")> _
    Public DTECR As Date
    <XmlElement(DataType:="date")> _
    Public DTVAL As Date
    Public SENS As tEXTRAITLIGNESENS
    Public MNT As Decimal
    Public DEVISE As String
    ''' <summary>
    ''' LIBS becomes a LIBS wrapper with one LIB element per entry, the same layout tCLOTURE uses.
    ''' </summary>
    <XmlArrayItem("LIB", IsNullable:=False)> _
    Public LIBS() As tLIB
    Public NOMCTP As String
    Public NOMDOINIT As String
    Public NOMBENEFULT As String
    Public NATVIR As tNATVIR
    Public CATVIR As tCATVIR
    Public IDCREANCIERSEPA As String
    Public IDMANDAT As String
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCLOTURE
    ''' <summary>
    ''' DTCREAT and DTEFFET have no DataType, so both are written with their time part.
    ''' </summary>
    Public DTCREAT As Date
    Public DTEFFET As Date
    Public DEVISE As String
    Public ORIGINE_CLOT As tCLOTUREORIGINE_CLOT
    Public REFCLOT As tREFCLOT
    Public DEST_CLOT As tCLOTUREDEST_CLOT
    <XmlArrayItem("LIB", IsNullable:=False)> _
    Public LIBS() As tLIB
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCLOTUREORIGINE_CLOT
    Public CPTO As tCPT
    Public MNTO As Decimal
    ''' <summary>
    ''' MNTO is written only when this is True. On reading it is set True only if MNTO was present,
    ''' which separates an absent amount from a real 0.
    ''' </summary>
    <XmlIgnore()> _
    Public MNTOSpecified As Boolean
End Class

<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCLOTUREDEST_CLOT
    Public CPTDEST As tCPT
    Public MNTDEST As Decimal
    ''' <summary>
    ''' Same rule as MNTOSpecified: MNTDEST is left out of the XML unless this is True.
    ''' </summary>
    <XmlIgnore()> _
    Public MNTDESTSpecified As Boolean
End Class

<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tMSGINFOMSG
    Public TYPEMSG As tMSGINFOMSGTYPEMSG
    ''' <summary>
    ''' IDMSG is an XML integer kept as text, so it is never converted to a numeric type here.
    ''' </summary>
    <XmlElement(DataType:="integer")> _
    Public IDMSG As String
    Public LIBMSG As String
    Public CPLMSG As String
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tMSGCLEMSG
    Public NOMCLEMSG As String
    Public TYPECLEMSG As tMSGCLEMSGTYPECLEMSG
    Public VCLEMSG As tMSGCLEMSGVCLEMSG
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tMSGCLEMSGVCLEMSG
    ''' <summary>
    ''' Entier, Chaine, REFVIRT and REFCLOT are independent optional elements; nothing here limits
    ''' how many are filled, so readers check each one for Nothing.
    ''' </summary>
    <XmlElement(DataType:="integer")> _
    Public Entier As String
    Public Chaine As String
    Public REFVIRT As tREFVIRT
    Public REFCLOT As tREFCLOT
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFCLOT
    ''' <summary>
    ''' VALIDS serializes as a VALIDS wrapper of VALID items, and Nothing entries are not written as
    ''' nil elements.
    ''' </summary>
    <XmlArrayItem("VALID", IsNullable:=False)> _
    Public VALIDS() As tREFCLOTVALID
    Public IDCLT As String 'identit  du client
    Public NOMCLT As String 'raison sociale du compte
    Public ETAT As tREFCLOTETAT
    ''' <summary>
    ''' ETAT is an enum value type, so its element is written only while ETATSpecified is True;
    ''' otherwise its default value is never sent.
    ''' </summary>
    <XmlIgnore()> _
    Public ETATSpecified As Boolean
    Public CODE As tREFCLOTCODE
    Public AFF As tREFCLOTAFF
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFCLOTVALID
    'valeur du critère de selection
    Public IDVAL As String 'valeur du critère
    Public NOMVAL As String 'libellé correspondant
    Public PREVAL As String 'Préfix du critère
End Class

<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFCLOTCODE
    Public REFCLT As String
    'Les informations ci-dessous sont communiquées lorsque le compte est issu d lX
    Public REFEDI As String 'Référence attribuée par EDI à la clôture
    Public DTEDI As Date    'Date d'enregistrement par l'EDI de la demande de cloture
    ''' <summary>
    ''' DTEDI is written only when this is True and, having no DataType, carries a full date-time.
    ''' </summary>
    <XmlIgnore()> _
    Public DTEDISpecified As Boolean
    Public REFTC As String ' Référence attribuée par Titre&Compte à la opération de clôture
    'Le tag <DTTC> sera renseigné à partir du moment où la clôture est effectivement prise en compte dans Titre&Compte
    Public DTTC As Date 'S'il s'agit d'une clôture automatique D+90, les requ tes de Travail sur fichier RECUEIL répondent à ce tag.
    ''' <summary>
    ''' DTTCSpecified gates DTTC the same way; after reading, False means the element was absent.
    ''' </summary>
    <XmlIgnore()> _
    Public DTTCSpecified As Boolean
    ''' <summary>
    ''' REFEXT holds name/value pairs as CLEEXT items inside a REFEXT wrapper, kept in array order
    ''' with duplicate names allowed.
    ''' </summary>
    <XmlArrayItem("CLEEXT", IsNullable:=False)> _
    Public REFEXT() As tREFCLOTCODECLEEXT
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFCLOTCODECLEEXT
    Public NOMCLEEXT As String
    Public VCLEEXT As String
End Class
<XmlType([Namespace]:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFCLOTAFF
    Public IDAFF As String
    Public NOMAFF As String
End Class
