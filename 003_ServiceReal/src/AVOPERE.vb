''' <summary>
''' Wraps service message structures in classes with public fields. Incoming types (tAVOPERE,
''' tEXTRAIT, tEXTRAITLIGNE) are copied into f_ objects by a constructor that runs the matching From
''' method. Request classes build a tDEMCLEDEM array of named keys through ToTabtDEMCLEDEM. Nested
''' parts go through their own wrapper types (f_VIREMENT, f_CLOTURE, f_OUVERTURE, f_CPT, f_LIB,
''' f_REFVIRT, f_REFCLOT), which are mostly built only when the source part is present. Optional
''' strings stay Nothing when the source omits them.
''' </summary>
Public Class f_AVOPERE
    Public f_AVOPVIREMENT As f_VIREMENT
    Public f_TYPEMSG As String
    Public f_IDMSG As String
    Public f_LIBMSG As String
    Public f_AVOPCLOTURE As f_CLOTURE
    Public f_AVOPOUVERTURE As f_OUVERTURE
    ''' <summary>
    ''' The empty constructor leaves every field Nothing, for code that sets the fields one by one.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal atAVOPERE As tAVOPERE)
        FromtAVOPERE(atAVOPERE)
    End Sub
    ''' <summary>
    ''' Requires MSG and its first INFOMSG to hold at least one element each, because
    ''' MSG(0).INFOMSG(0) is read without a check; any further messages or infos are ignored.
    ''' </summary>
    Public Sub FromtAVOPERE(ByVal atAVOPERE As tAVOPERE)
        ' Transfer, closure and opening each get a wrapper only when present in the source, so the
        ' matching field keeps its earlier value (Nothing on a new object) when the part is
        ' absent.
        If Not atAVOPERE.VIREMENT Is Nothing Then
            f_AVOPVIREMENT = New f_VIREMENT(atAVOPERE.VIREMENT)
        End If
        ' TYPEMSG is copied unconditionally, while IDMSG and LIBMSG keep their previous values
        ' when the source has Nothing, which matters if FromtAVOPERE runs again on an existing
        ' object.
        f_TYPEMSG = atAVOPERE.MSG(0).INFOMSG(0).TYPEMSG
        If Not atAVOPERE.MSG(0).INFOMSG(0).IDMSG Is Nothing Then
            f_IDMSG = atAVOPERE.MSG(0).INFOMSG(0).IDMSG
        End If
        If Not atAVOPERE.MSG(0).INFOMSG(0).LIBMSG Is Nothing Then
            f_LIBMSG = atAVOPERE.MSG(0).INFOMSG(0).LIBMSG
        End If
        If Not atAVOPERE.CLOTURE Is Nothing Then
            f_AVOPCLOTURE = New f_CLOTURE(atAVOPERE.CLOTURE)
        End If
        If Not atAVOPERE.OUVERTURE Is Nothing Then
            f_AVOPOUVERTURE = New f_OUVERTURE(atAVOPERE.OUVERTURE)
        End If
    End Sub
End Class

''' <summary>
''' Describes a request for operation notices that is sent as a single key; the closure reference
''' shares that key with the transfer reference.
''' </summary>
Public Class f_DEMAVOPERE
    Public f_DTDEB As String
    Public f_DEMAVOPERE_REFVIRT As f_REFVIRT
    Public f_DEMETATCLOT_REFCLOT As f_REFCLOT
    ''' <summary>
    ''' Returns a one-element array keyed "REFVIRT" of type RefVirement, whose VCLEDEM carries the
    ''' start date and, when set, both references.
    ''' </summary>
    Public Function ToTabtDEMCLEDEM() As tDEMCLEDEM()
        Dim ltDEMCLEDEM(0) As tDEMCLEDEM
        ltDEMCLEDEM(0) = New tDEMCLEDEM
        ltDEMCLEDEM(0).NOMCLEDEM = "REFVIRT"
        ltDEMCLEDEM(0).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.RefVirement
        ltDEMCLEDEM(0).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DTDEB Is Nothing Then
            ltDEMCLEDEM(0).VCLEDEM.DTDEB = f_DTDEB
        End If
        ' DTDEBSpecified is set True even when f_DTDEB is Nothing, so the start date is flagged as
        ' present in every request built here.
        ltDEMCLEDEM(0).VCLEDEM.DTDEBSpecified = True
        If Not f_DEMAVOPERE_REFVIRT Is Nothing Then
            ltDEMCLEDEM(0).VCLEDEM.REFVIRT = f_DEMAVOPERE_REFVIRT.TotREFVIRT
        End If
        If Not f_DEMETATCLOT_REFCLOT Is Nothing Then
            ltDEMCLEDEM(0).VCLEDEM.REFCLOT = f_DEMETATCLOT_REFCLOT.TotREFCLOT
        End If
        Return ltDEMCLEDEM
    End Function
End Class

''' <summary>
''' Holds a result code and a transfer reference; it has no conversion method, so its fields are
''' filled from outside the class.
''' </summary>
Public Class f_ARAVOPERE
    Public f_OKKO As String
    Public f_ARAVOPERE_REFVIRT As f_REFVIRT
End Class

Public Class f_DEMEXTRAIT
    Public f_DTDEB As String
    Public f_DTFIN As String
    Public f_DEVISE As String
    Public f_CPTE As f_CPT
    ''' <summary>
    ''' Always returns four keys in fixed order: DTDEB and DTFIN of type Date, CPTE of type Compte
    ''' and DEVISE of type Devise; for example, with only f_DTDEB and f_DEVISE set, slot 0 holds the
    ''' date and slots 2 and 3 both hold the currency.
    ''' </summary>
    Public Function ToTabtDEMCLEDEM() As tDEMCLEDEM()
        Dim ltDEMCLEDEM(3) As tDEMCLEDEM
        ltDEMCLEDEM(0) = New tDEMCLEDEM
        ltDEMCLEDEM(0).NOMCLEDEM = "DTDEB"
        ltDEMCLEDEM(0).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date
        ltDEMCLEDEM(0).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DTDEB Is Nothing Then
            ltDEMCLEDEM(0).VCLEDEM.DTDEB = f_DTDEB
        End If
        ' As with DTFINSpecified below, the flag is set whether or not a date was given.
        ltDEMCLEDEM(0).VCLEDEM.DTDEBSpecified = True
        ltDEMCLEDEM(1) = New tDEMCLEDEM
        ltDEMCLEDEM(1).NOMCLEDEM = "DTFIN"
        ltDEMCLEDEM(1).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date
        ltDEMCLEDEM(1).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DTFIN Is Nothing Then
            ltDEMCLEDEM(1).VCLEDEM.DTFIN = f_DTFIN
        End If
        ltDEMCLEDEM(1).VCLEDEM.DTFINSpecified = True
        ltDEMCLEDEM(2) = New tDEMCLEDEM
        ltDEMCLEDEM(2).NOMCLEDEM = "CPTE"
        ltDEMCLEDEM(2).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Compte
        ltDEMCLEDEM(2).VCLEDEM = New tDEMCLEDEMVCLEDEM
        ' The currency is written into the account key as well as into its own DEVISE key at slot
        ' 3.
        If Not f_DEVISE Is Nothing Then
            ltDEMCLEDEM(2).VCLEDEM.DEVISE = f_DEVISE
        End If
        If Not f_CPTE Is Nothing Then
            ltDEMCLEDEM(2).VCLEDEM.CPTE = f_CPTE.TotCPT
        End If
        ltDEMCLEDEM(3) = New tDEMCLEDEM
        ltDEMCLEDEM(3).NOMCLEDEM = "DEVISE"
        ltDEMCLEDEM(3).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Devise
        ltDEMCLEDEM(3).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DEVISE Is Nothing Then
            ltDEMCLEDEM(3).VCLEDEM.DEVISE = f_DEVISE
        End If
        Return ltDEMCLEDEM
    End Function
End Class

''' <summary>
''' Builds the same keys as f_DEMEXTRAIT, with transfer and closure references added.
''' </summary>
Public Class f_DEMETATCLOT
    Public f_DTDEB As String
    Public f_DTFIN As String
    Public f_DEVISE As String    
    Public f_CPTE As f_CPT 
    Public f_DEMETATCLOT_REFVIRT As f_REFVIRT
    Public f_DEMETATCLOT_REFCLOT As f_REFCLOT
    ''' <summary>
    ''' Yields the same four keys in the same order as f_DEMEXTRAIT.ToTabtDEMCLEDEM; the transfer
    ''' and closure references do not get a key of their own.
    ''' </summary>
    Function ToTabtDEMCLEDEM() As tDEMCLEDEM()
        Dim ltDEMCLEDEM(3) As tDEMCLEDEM
        ltDEMCLEDEM(0) = New tDEMCLEDEM
        ltDEMCLEDEM(0).NOMCLEDEM = "DTDEB"
        ltDEMCLEDEM(0).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date
        ltDEMCLEDEM(0).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DTDEB Is Nothing Then
            ltDEMCLEDEM(0).VCLEDEM.DTDEB = f_DTDEB
        End If
        ltDEMCLEDEM(0).VCLEDEM.DTDEBSpecified = True
        ltDEMCLEDEM(1) = New tDEMCLEDEM
        ltDEMCLEDEM(1).NOMCLEDEM = "DTFIN"
        ltDEMCLEDEM(1).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Date
        ltDEMCLEDEM(1).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DTFIN Is Nothing Then
            ltDEMCLEDEM(1).VCLEDEM.DTFIN = f_DTFIN
        End If
        ltDEMCLEDEM(1).VCLEDEM.DTFINSpecified = True
        ltDEMCLEDEM(2) = New tDEMCLEDEM
        ltDEMCLEDEM(2).NOMCLEDEM = "CPTE"
        ltDEMCLEDEM(2).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Compte
        ltDEMCLEDEM(2).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DEVISE Is Nothing Then
            ltDEMCLEDEM(2).VCLEDEM.DEVISE = f_DEVISE
        End If
        If Not f_CPTE Is Nothing Then
            ltDEMCLEDEM(2).VCLEDEM.CPTE = f_CPTE.TotCPT
        End If
        ltDEMCLEDEM(3) = New tDEMCLEDEM
        ltDEMCLEDEM(3).NOMCLEDEM = "DEVISE"
        ltDEMCLEDEM(3).TYPECLEDEM = tDEMCLEDEMTYPECLEDEM.Devise
        ltDEMCLEDEM(3).VCLEDEM = New tDEMCLEDEMVCLEDEM
        If Not f_DEVISE Is Nothing Then
            ltDEMCLEDEM(3).VCLEDEM.DEVISE = f_DEVISE
        End If
        ' The references are attached to the DEVISE key at slot 3, next to the currency.
        If Not f_DEMETATCLOT_REFVIRT Is Nothing Then
            ltDEMCLEDEM(3).VCLEDEM.REFVIRT = f_DEMETATCLOT_REFVIRT.TotREFVIRT
        End If
        If Not f_DEMETATCLOT_REFCLOT Is Nothing Then
            ltDEMCLEDEM(3).VCLEDEM.REFCLOT = f_DEMETATCLOT_REFCLOT.TotREFCLOT
        End If
        Return ltDEMCLEDEM
    End Function
End Class

Public Class f_EXTRAIT
    Public f_TIMESTAMP As String
    Public f_DTDEB As String
    Public f_DTFIN As String
    Public f_DEVISE As String
    Public f_SOLDEDEB As String
    Public f_SOLDEFIN As String
    Public f_NBOPE As String
    Public f_CPTREL As f_CPT
    Public f_LIGNES() As f_EXTRAITLIGNE
    Public Sub New()
    End Sub
    Public Sub New(ByVal atEXTRAIT As tEXTRAIT)
        FromtEXTRAIT(atEXTRAIT)
    End Sub
    ''' <summary>
    ''' Scalar fields are copied as they are, Nothing included.
    ''' </summary>
    Public Sub FromtEXTRAIT(ByVal atEXTRAIT As tEXTRAIT)
        f_TIMESTAMP = atEXTRAIT.TIMESTAMP
        f_DTDEB = atEXTRAIT.DTDEB
        f_DTFIN = atEXTRAIT.DTFIN
        f_DEVISE = atEXTRAIT.DEVISE
        f_SOLDEDEB = atEXTRAIT.SOLDEDEB
        f_SOLDEFIN = atEXTRAIT.SOLDEFIN
        f_NBOPE = atEXTRAIT.NBOPE
        ' CPTREL is passed to f_CPT without a check, so f_CPTREL is never Nothing after this call.
        f_CPTREL = New f_CPT(atEXTRAIT.CPTREL)
        ' When LIGNES is Nothing, f_LIGNES keeps its previous value; otherwise it takes the same
        ' length and each line is converted. For example, 3 lines give ReDim f_LIGNES(2) with
        ' indexes 0 to 2, and an empty array gives an empty f_LIGNES.
        If Not atEXTRAIT.LIGNES Is Nothing Then
            ReDim f_LIGNES(atEXTRAIT.LIGNES.Length - 1)
            For ulI As Integer = 0 To atEXTRAIT.LIGNES.Length - 1
                f_LIGNES(ulI) = New f_EXTRAITLIGNE(atEXTRAIT.LIGNES(ulI))
            Next
        End If
    End Sub
End Class

''' <summary>
''' Flattens one statement line: the nested transfer nature and category become pairs of ID and
''' label fields, and labels become an array of f_LIB.
''' </summary>
Public Class f_EXTRAITLIGNE
    Public f_COPI As String 
    Public f_COPIBQ As String 
    Public f_COMREJ As String 
    Public f_NUMECR As String 
    Public f_IEXOCPT As String 
    Public f_IINDISP As String 
    Public f_DTECR As String 
    Public f_DTVAL As String 
    Public f_SENS As String 
    Public f_MNT As String 
    Public f_DEVISE As String 
    Public f_LIBS() As f_LIB
    Public f_NOMDO As String 
    Public f_NOMDOINIT As String 
    Public f_NOMBENEFULT As String 
    Public f_EXTRAITLIGNE_IDNATVIR As String 
    Public f_EXTRAITLIGNE_LIBNATVIR As String 
    Public f_EXTRAITLIGNE_IDCATVIR As String 
    Public f_EXTRAITLIGNE_LIBCATVIR As String 
    Public f_IDCREANCIERSEPA As String 
    Public f_IDMANDAT As String 
    Public Sub New()
    End Sub
    Public Sub New(ByVal atEXTRAITLIGNE As tEXTRAITLIGNE)
        FromtEXTRAITLIGNE(atEXTRAITLIGNE)
    End Sub
    Public Sub FromtEXTRAITLIGNE(ByVal atEXTRAITLIGNE As tEXTRAITLIGNE)
        f_COPI = atEXTRAITLIGNE.COPI
        f_COPIBQ = atEXTRAITLIGNE.COPIBQ
        f_COMREJ = atEXTRAITLIGNE.COMREJ
        f_NUMECR = atEXTRAITLIGNE.NUMECR
        f_IEXOCPT = atEXTRAITLIGNE.IEXOCPT
        f_IINDISP = atEXTRAITLIGNE.IINDISP
        f_DTECR = atEXTRAITLIGNE.DTECR
        f_DTVAL = atEXTRAITLIGNE.DTVAL
        f_SENS = atEXTRAITLIGNE.SENS
        f_MNT = atEXTRAITLIGNE.MNT
        f_DEVISE = atEXTRAITLIGNE.DEVISE
        ' Labels follow the same rule as extract lines: resized and converted one by one, or left
        ' untouched when the source has none.
        If Not atEXTRAITLIGNE.LIBS Is Nothing Then
            ReDim f_LIBS(atEXTRAITLIGNE.LIBS.Length - 1)
            For ulI As Integer = 0 To atEXTRAITLIGNE.LIBS.Length - 1
                f_LIBS(ulI) = New f_LIB(atEXTRAITLIGNE.LIBS(ulI))
            Next
        End If
        ' f_NOMDO is filled from the source's NOMCTP field, not from a field of the same name.
        f_NOMDO = atEXTRAITLIGNE.NOMCTP
        f_NOMDOINIT = atEXTRAITLIGNE.NOMDOINIT
        f_NOMBENEFULT = atEXTRAITLIGNE.NOMBENEFULT
        ' When NATVIR or CATVIR is absent, both its ID and label fields keep their previous values
        ' (Nothing on a new object).
        If Not atEXTRAITLIGNE.NATVIR Is Nothing Then
            f_EXTRAITLIGNE_IDNATVIR = atEXTRAITLIGNE.NATVIR.IDNATVIR
            f_EXTRAITLIGNE_LIBNATVIR = atEXTRAITLIGNE.NATVIR.LIBNATVIR
        End If
        If Not atEXTRAITLIGNE.CATVIR Is Nothing Then
            f_EXTRAITLIGNE_IDCATVIR = atEXTRAITLIGNE.CATVIR.IDCATVIR
            f_EXTRAITLIGNE_LIBCATVIR = atEXTRAITLIGNE.CATVIR.LIBCATVIR
        End If
        f_IDCREANCIERSEPA = atEXTRAITLIGNE.IDCREANCIERSEPA
        f_IDMANDAT = atEXTRAITLIGNE.IDMANDAT
    End Sub
End Class
