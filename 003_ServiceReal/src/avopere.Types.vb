' Defines the classes that XmlSerializer maps to and from the EDI XML, with each public field
' becoming a child element of the same name. Only tOUVERTURE and tAVOPERE carry XmlRoot, so they
' alone can be a document's top element, named in the elements namespace, while each class puts
' its type in the types namespace. The classes nest: an AVOPERE can hold an OUVERTURE, whose
' REFOUV holds validators, a state and a CODE with external keys. Optional value fields are paired
' with an ignored Boolean that the serializer reads to decide whether to write them.
Imports System.Xml.Serialization
Imports System.Xml


<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFVIRTCRE

    Public IDCRE As String

    Public NOMCRE As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tNATVIR

    Public IDNATVIR As String

    Public LIBNATVIR As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCATVIR

    Public IDCATVIR As String

    Public LIBCATVIR As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tLIB

    ''' <summary>
    ''' Held as a String but given xsd:integer as its XML data type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public IDLIB As String

    Public TXTLIB As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tVALIDSVALID

    Public IDVAL As String

    Public NOMVAL As String

    Public PREVAL As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCODECLEEXT

    Public NOMCLEEXT As String

    Public VCLEEXT As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tCODE

    Public REFCLT As String

    Public REFEDI As String

    Public DTEDI As Date

    ''' <summary>
    ''' The serializer writes DTEDI only when this is True and sets it True when DTEDI is read, so a
    ''' date set here without this flag is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public DTEDISpecified As Boolean

    Public REFTC As String

    Public DTTC As Date

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public DTTCSpecified As Boolean

    ''' <summary>
    ''' Written as a REFEXT wrapper element with one CLEEXT child per item; IsNullable False means
    ''' null items get no xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable:=False)> _
    Public REFEXT As tCODECLEEXT()
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tREFOUV

    <System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=False)> _
    Public VALIDS As tVALIDSVALID()

    Public IDCLT As String

    Public NOMCLT As String

    Public [TYPE] As tTYPE

    Public CPTRATACH As String

    Public NUMCPT As String

    Public LIBCPT As String

    Public ETAT As tETAT

    ''' <summary>
    ''' Same Specified pairing as in tCODE: ETAT is written only when this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public ETATSpecified As Boolean

    Public CODE As tCODE
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tOUVERTURELIBS

    Public [LIB] As tLIB
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr"), _
 System.Xml.Serialization.XmlRootAttribute("OUVERTURE", Namespace:="elements.schema.notaire.edi.icdc.fr", IsNullable:=False)> _
Public Class tOUVERTURE

    ''' <summary>
    ''' These dates have no Specified pair, so they are always written, and a missing element leaves
    ''' the default Date value.
    ''' </summary>
    Public DTCREAT As Date
    Public DTEFFET As Date
    Public DEVISE As String

    Public REFOUV As tREFOUV
    Public LIBS As tOUVERTURELIBS
End Class


<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr"), _
 System.Xml.Serialization.XmlRootAttribute("AVOPERE", Namespace:="elements.schema.notaire.edi.icdc.fr", IsNullable:=False)> _
Public Class tAVOPERE
    Public VIREMENT As tVIREMENT
    Public CLOTURE As tCLOTURE
    Public OUVERTURE As tOUVERTURE

    ''' <summary>
    ''' Each item is written as its own MSG element directly under AVOPERE, with no wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("MSG")> _
    Public MSG As tMSG()
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="types.schema.notaire.edi.icdc.fr")> _
Public Class tMSG

    <System.Xml.Serialization.XmlElementAttribute("INFOMSG")> _
    Public INFOMSG As tMSGINFOMSG()

    ''' <summary>
    ''' Unlike INFOMSG, these items sit inside a REFMSG wrapper as CLEMSG elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("CLEMSG", IsNullable:=False)> _
    Public REFMSG As tMSGCLEMSG()
End Class
