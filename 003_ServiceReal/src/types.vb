' Data classes serialized by XmlSerializer for the SOAP messages. tENTETE is the header carried by
' every proxy. tVIREMENT nests an origin account and amount, a list of destinations, labels and a
' reference block built from tREFVIRT, tREFVIRTCODE and their sub-items. Types map to the types
' namespace, while the header root element is placed in the elements namespace. Each Boolean field
' ending in Specified follows the XmlSerializer convention. When it is False, the matching value
' is left out of the output, and when reading it reports whether that value was present.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Deriving from SoapHeader lets the proxies bind this class through SoapHeaderAttribute. It is
''' serialized as the root element ENTETE.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr"),  _
 System.Xml.Serialization.XmlRootAttribute("ENTETE", [Namespace]:="elements.schema.notaire.edi.icdc.fr", IsNullable:=false)>  _
Public Class tENTETE
    Inherits System.Web.Services.Protocols.SoapHeader
    
    Public DN As String
    
    Public IdVersionClient As String
    
    Public IdOpReal As String
    
    Public IdOpGeode As String
    
    Public TimeStampCDC As Date
    
    ''' <summary>
    ''' Set this to True before sending, or TimeStampCDC is omitted. A Date cannot be Nothing, so
    ''' this flag is the only way to mark the timestamp as absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public TimeStampCDCSpecified As Boolean
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tVIREMENTDEST
    
    Public CPTDEST As tCPT
    
    ''' <summary>
    ''' Decimal has no Specified flag, so MNTDEST is always written, as 0 if it was never set.
    ''' </summary>
    Public MNTDEST As Decimal
    
    Public NOMBENEFULT As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tCPT
    
    Public CPY As String
    
    Public CTR As String
    
    Public BBAN As String
    
    Public CBQ As String
    
    Public CGU As String
    
    Public CPT As String
    
    Public CLERIB As String
    
    Public Nom As String
    
    Public Adresse As String
    
    Public CodePays As String
    
    Public NomBq As String
    
    Public AdresseBq As String
    
    Public CodePaysBq As String
    
    Public CodeBic As String
    
    Public Titulaire As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tVIREMENTORIGINE
    
    Public CPTO As tCPT
    
    Public MNTO As Decimal
    
    Public NOMDOINIT As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tVIREMENT
    
    ''' <summary>
    ''' DTCREAT and DTEFFET have no Specified flag, so both are always serialized, even when unset.
    ''' </summary>
    Public DTCREAT As Date
    
    Public DTEFFET As Date
    
    Public DEVISE As String
    
    Public ORIGINE As tVIREMENTORIGINE
    
    Public REFVIRT As tREFVIRT
    
    ''' <summary>
    ''' Serialized as a LIDEST element that wraps one DEST element per entry. Because IsNullable is
    ''' False, items are never written with xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DEST", IsNullable:=false)>  _
    Public LIDEST() As tVIREMENTDEST
    
    ''' <summary>
    ''' Same wrapping rule as LIDEST: a LIBS element containing one LIB element per label.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("LIB", IsNullable:=false)>  _
    Public LIBS() As tLIB
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tREFVIRT
    
    ''' <summary>
    ''' Validators appear as a VALIDS element containing one VALID element per tREFVIRTVALID.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("VALID", IsNullable:=false)>  _
    Public VALIDS() As tREFVIRTVALID
    
    Public IDCLT As String
    
    Public NOMCLT As String
    
    Public TYPE As String
    
    Public ETAT As tREFVIRTETAT
    
    ''' <summary>
    ''' This flag controls whether ETAT is written. Leaving it False drops ETAT from the XML even
    ''' when it has been assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public ETATSpecified As Boolean
    
    Public CODE As tREFVIRTCODE
    
    Public AFF As tREFVIRTAFF
    
    Public CRE As tREFVIRTCRE
    
    Public NATVIR As tNATVIR
    
    Public CATVIR As tCATVIR
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tREFVIRTVALID
    
    Public IDVAL As String
    
    Public NOMVAL As String
    
    Public PREVAL As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tREFVIRTCODE
    
    Public REFCLT As String
    
    Public REFEDI As String
    
    Public DTEDI As Date
    
    ''' <summary>
    ''' DTEDI is emitted only when this flag is True, and reading the XML sets it when DTEDI was
    ''' present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public DTEDISpecified As Boolean
    
    Public REFTC As String
    
    Public DTTC As Date
    
    ''' <summary>
    ''' This flag works the same way for DTTC: set it to True, or the date is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public DTTCSpecified As Boolean
    
    ''' <summary>
    ''' External keys are written as a REFEXT element that wraps one CLEEXT element for each name
    ''' and value pair.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("CLEEXT", IsNullable:=false)>  _
    Public REFEXT() As tREFVIRTCODECLEEXT
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tREFVIRTCODECLEEXT
    
    Public NOMCLEEXT As String
    
    Public VCLEEXT As String
End Class

<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="types.schema.notaire.edi.icdc.fr")>  _
Public Class tREFVIRTAFF
    
    Public IDAFF As String
    
    Public NOMAFF As String
End Class
