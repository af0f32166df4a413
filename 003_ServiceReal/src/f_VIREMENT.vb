''' <summary>
''' Converts transfer and closure records between the nested t-prefixed types and flat classes with
''' public f_ fields. Each flat class loads through a From method, which its constructor with an
''' argument calls, and rebuilds a fresh nested object through a To method that mostly copies only
''' the fields that are not Nothing. f_VIREMENT drives the main path. FromtVIREMENT hands the
''' validator, account and label arrays to f_VALIDS, f_CPT and f_LIB, and TotVIREMENT calls their To
''' methods back, keeping each array index in place. The closure classes follow the same pattern,
''' with f_REFCLOT owning an f_REFCLOTCODE and an f_REFCLOTAFF, and optional values travel with
''' their ...Specified flags, which the To methods set only when the matching string is present.
''' </summary>
Public Class f_VIREMENT
    ''' <summary>
    ''' Dates are kept as strings. TotVIREMENT reparses f_DTCREAT and f_DTEFFET as day, month and
    ''' year at fixed character positions, so any value set directly must follow that ten-character
    ''' layout.
    ''' </summary>
    Public f_DTCREAT As String
    Public f_DTEFFET As String
    Public f_DEVISE As String
    ''' <summary>
    ''' One entry per REFVIRT validator, in the same order as the source VALIDS array.
    ''' </summary>
    Public f_TAB_VALIDS() As f_VALIDS
    Public f_TYPE As String
    Public f_IDCLT As String
    Public f_NOMCLT As String

    Public f_REFCLT As String
    Public f_REFEDI As String
    Public f_DTEDI As String
    ''' <summary>
    ''' TotVIREMENT writes these out as the single REFEXT entry of the code block. FromtVIREMENT
    ''' does not read REFEXT, so they stay Nothing after loading unless a caller sets them.
    ''' </summary>
    Public f_REFEXTNOM As String
    Public f_REFEXTVAL As String

    ''' <summary>
    ''' Identifier and name pairs for the AFF, CRE, NATVIR and CATVIR blocks. Loading sets both
    ''' parts to an empty string when a block is absent.
    ''' </summary>
    Public f_IDAFF As String
    Public f_NOMAFF As String

    Public f_IDCRE As String
    Public f_NOMCRE As String

    Public f_IDNATVIR As String
    Public f_LIBNATVIR As String

    Public f_IDCATVIR As String
    Public f_LIBCATVIR As String

    ''' <summary>
    ''' The origin account, plus the origin amount and NOMDOINIT, which f_CPT holds alongside the
    ''' account fields.
    ''' </summary>
    Public f_CPTO As f_CPT
    ''' <summary>
    ''' Destination accounts in LIDEST order, each carrying its own amount and NOMBENEFULT.
    ''' </summary>
    Public f_TAB_CPTDEST() As f_CPT
    Public f_TAB_LIB() As f_LIB

    Sub New()

    End Sub
    ''' <summary>
    ''' Fills the instance at once. The parameterless constructor leaves every field Nothing, or 0
    ''' for amounts, for callers that set fields one by one.
    ''' </summary>
    Sub New(ByVal atVIREMENT As tVIREMENT)
        FromtVIREMENT(atVIREMENT)
    End Sub
    ''' <summary>
    ''' REFVIRT, its CODE, ORIGINE and the VALIDS, LIDEST and LIBS arrays are dereferenced without
    ''' checks, so all must be present. An empty array gives an empty table, because ReDim with
    ''' upper bound -1 yields zero elements.
    ''' </summary>
    Sub FromtVIREMENT(atVIREMENT As tVIREMENT)
        f_DTCREAT = atVIREMENT.DTCREAT
        f_DTEFFET = atVIREMENT.DTEFFET
        f_DEVISE = atVIREMENT.DEVISE
        ReDim f_TAB_VALIDS(atVIREMENT.REFVIRT.VALIDS.Length - 1)
        For l = 0 To f_TAB_VALIDS.Length - 1 Step 1
            f_TAB_VALIDS(l) = New f_VALIDS(atVIREMENT.REFVIRT.VALIDS(l))
        Next
        f_TYPE = atVIREMENT.REFVIRT.TYPE
        f_IDCLT = atVIREMENT.REFVIRT.IDCLT
        f_NOMCLT = atVIREMENT.REFVIRT.NOMCLT
        f_REFCLT = atVIREMENT.REFVIRT.CODE.REFCLT
        f_REFEDI = atVIREMENT.REFVIRT.CODE.REFEDI
        f_DTEDI = atVIREMENT.REFVIRT.CODE.DTEDI
        ' Absent optional blocks become empty strings, not Nothing, so TotVIREMENT later sees them
        ' as present and creates the block with empty fields.
        If atVIREMENT.REFVIRT.AFF IsNot Nothing Then
            f_IDAFF = atVIREMENT.REFVIRT.AFF.IDAFF
            f_NOMAFF = atVIREMENT.REFVIRT.AFF.NOMAFF
        Else
            f_IDAFF = ""
            f_NOMAFF = ""
        End If
        If atVIREMENT.REFVIRT.CRE IsNot Nothing Then
            f_IDCRE = atVIREMENT.REFVIRT.CRE.IDCRE
            f_NOMCRE = atVIREMENT.REFVIRT.CRE.NOMCRE
        Else
            f_IDCRE = ""
            f_NOMCRE = ""
        End If
        If atVIREMENT.REFVIRT.NATVIR IsNot Nothing Then
            f_IDNATVIR = atVIREMENT.REFVIRT.NATVIR.IDNATVIR
            f_LIBNATVIR = atVIREMENT.REFVIRT.NATVIR.LIBNATVIR
        Else
            f_IDNATVIR = ""
            f_LIBNATVIR = ""
        End If
        If atVIREMENT.REFVIRT.CATVIR IsNot Nothing Then
            f_IDCATVIR = atVIREMENT.REFVIRT.CATVIR.IDCATVIR
            f_LIBCATVIR = atVIREMENT.REFVIRT.CATVIR.LIBCATVIR
        Else
            f_IDCATVIR = ""
            f_LIBCATVIR = ""
        End If
        ' The origin amount and name are set after construction because FromtCPT reads only the
        ' account fields.
        f_CPTO = New f_CPT(atVIREMENT.ORIGINE.CPTO)
        f_CPTO.f_MNT = atVIREMENT.ORIGINE.MNTO
        f_CPTO.f_NOMDOINIT = atVIREMENT.ORIGINE.NOMDOINIT
        ' Index k of the table matches index k of LIDEST, so TotVIREMENT rebuilds the destinations
        ' in the same order.
        ReDim f_TAB_CPTDEST(atVIREMENT.LIDEST.Length - 1)
        For k = 0 To f_TAB_CPTDEST.Length - 1 Step 1
            f_TAB_CPTDEST(k) = New f_CPT(atVIREMENT.LIDEST(k).CPTDEST)
            f_TAB_CPTDEST(k).f_MNT = atVIREMENT.LIDEST(k).MNTDEST
            f_TAB_CPTDEST(k).f_NOMBENEFULT = atVIREMENT.LIDEST(k).NOMBENEFULT
        Next
        ReDim f_TAB_LIB(atVIREMENT.LIBS.Length - 1)
        For j = 0 To f_TAB_LIB.Length - 1 Step 1
            f_TAB_LIB(j) = New f_LIB(atVIREMENT.LIBS(j))
        Next
    End Sub
    ''' <summary>
    ''' Reads the day from characters 0-1, the month from 3-4 and the year from 6-9, so the
    ''' characters at positions 2 and 5 may be any separator. The time of day comes from the current
    ''' clock, so two calls on the same string differ in their time part. A non-numeric part or an
    ''' invalid day or month throws, and so does Substring on a string shorter than 10 characters.
    ''' </summary>
    Function NewComptaDate(ByVal aJavaDate As String) As String
        Dim annee As Integer = aJavaDate.Substring(6, 4)
        Dim mois As Integer = aJavaDate.Substring(3, 2)
        Dim jour As Integer = aJavaDate.Substring(0, 2)
        Dim maintenant As Date = System.DateTime.Now
        Dim heure As Integer = maintenant.Hour
        Dim minutes As Integer = maintenant.Minute
        ' The Date is returned through the String return type, so Visual Basic's implicit
        ' conversion turns it into text in the current culture's date and time format.
        Dim NewDate As New Date(annee, mois, jour, heure, minutes, maintenant.Second)
        Return NewDate
    End Function
    ''' <summary>
    ''' Builds a new tVIREMENT from the fields, skipping most Nothing values so the target keeps its
    ''' defaults for them.
    ''' </summary>
    Function TotVIREMENT() As tVIREMENT
        Dim MyVirement As New tVIREMENT
        If f_DTCREAT IsNot Nothing Then
            MyVirement.DTCREAT = NewComptaDate(f_DTCREAT)
        End If
        If f_DTEFFET IsNot Nothing Then
            MyVirement.DTEFFET = NewComptaDate(f_DTEFFET)
        End If
        If f_DEVISE IsNot Nothing Then
            MyVirement.DEVISE = f_DEVISE
        End If
        ' REFVIRT is created here when validators exist and by the check below otherwise, so every
        ' later REFVIRT assignment has an object to write to.
        If f_TAB_VALIDS IsNot Nothing Then
            MyVirement.REFVIRT = New tREFVIRT
            ReDim MyVirement.REFVIRT.VALIDS(f_TAB_VALIDS.Length - 1)
            For i = 0 To f_TAB_VALIDS.Length - 1 Step 1
                ' A Nothing entry leaves the matching VALIDS slot Nothing rather than shrinking
                ' the array.
                If f_TAB_VALIDS(i) IsNot Nothing Then
                    MyVirement.REFVIRT.VALIDS(i) = f_TAB_VALIDS(i).TotREFVIRTVALID
                End If
            Next
        End If
        If MyVirement.REFVIRT Is Nothing Then
            MyVirement.REFVIRT = New tREFVIRT
        End If
        ' TYPE is copied even when it is Nothing.
        MyVirement.REFVIRT.TYPE = f_TYPE
        If f_IDCLT IsNot Nothing Then
            MyVirement.REFVIRT.IDCLT = f_IDCLT
        End If
        If f_NOMCLT IsNot Nothing Then
            MyVirement.REFVIRT.NOMCLT = f_NOMCLT
        End If
        ' CODE is always created, even when all three code fields are Nothing.
        MyVirement.REFVIRT.CODE = New tREFVIRTCODE
        If f_REFCLT IsNot Nothing Then
            MyVirement.REFVIRT.CODE.REFCLT = f_REFCLT
        End If
        If f_REFEDI IsNot Nothing Then
            MyVirement.REFVIRT.CODE.REFEDI = f_REFEDI
        End If
        If f_DTEDI IsNot Nothing Then
            ' The flag is raised only together with a non-Nothing DTEDI, which keeps flag and
            ' value in step. f_REFCLOTCODE follows the same rule.
            MyVirement.REFVIRT.CODE.DTEDI = f_DTEDI
            MyVirement.REFVIRT.CODE.DTEDISpecified = True
        End If
        ' At most one external key is written, and only when its name is set. Its value is copied
        ' even when f_REFEXTVAL is Nothing.
        If f_REFEXTNOM IsNot Nothing Then
            ReDim MyVirement.REFVIRT.CODE.REFEXT(0)
            MyVirement.REFVIRT.CODE.REFEXT(0) = New tREFVIRTCODECLEEXT
            MyVirement.REFVIRT.CODE.REFEXT(0).NOMCLEEXT = f_REFEXTNOM
            MyVirement.REFVIRT.CODE.REFEXT(0).VCLEEXT = f_REFEXTVAL
        End If
        ' The block is created when either part is non-Nothing, and the same rule applies to CRE,
        ' NATVIR and CATVIR below. After FromtVIREMENT, both parts are at least empty strings, so
        ' on a round trip all four blocks are created.
        If f_IDAFF IsNot Nothing Or f_NOMAFF IsNot Nothing Then
            MyVirement.REFVIRT.AFF = New tREFVIRTAFF
        End If
        If f_IDAFF IsNot Nothing Then
            MyVirement.REFVIRT.AFF.IDAFF = f_IDAFF
        End If
        If f_NOMAFF IsNot Nothing Then
            MyVirement.REFVIRT.AFF.NOMAFF = f_NOMAFF
        End If
        If f_IDCRE IsNot Nothing Or f_NOMCRE IsNot Nothing Then
            MyVirement.REFVIRT.CRE = New tREFVIRTCRE
        End If
        If f_IDCRE IsNot Nothing Then
            MyVirement.REFVIRT.CRE.IDCRE = f_IDCRE
        End If
        If f_NOMCRE IsNot Nothing Then
            MyVirement.REFVIRT.CRE.NOMCRE = f_NOMCRE
        End If
        If f_IDNATVIR IsNot Nothing Or f_LIBNATVIR IsNot Nothing Then
            MyVirement.REFVIRT.NATVIR = New tNATVIR
        End If
        If f_IDNATVIR IsNot Nothing Then
            MyVirement.REFVIRT.NATVIR.IDNATVIR = f_IDNATVIR
        End If
        If f_LIBNATVIR IsNot Nothing Then
            MyVirement.REFVIRT.NATVIR.LIBNATVIR = f_LIBNATVIR
        End If
        If f_IDCATVIR IsNot Nothing Or f_LIBCATVIR IsNot Nothing Then
            MyVirement.REFVIRT.CATVIR = New tCATVIR
        End If
        If f_IDCATVIR IsNot Nothing Then
            MyVirement.REFVIRT.CATVIR.IDCATVIR = f_IDCATVIR
        End If
        If f_LIBCATVIR IsNot Nothing Then
            MyVirement.REFVIRT.CATVIR.LIBCATVIR = f_LIBCATVIR
        End If
        ' MNTO is copied unconditionally because f_MNT is a Decimal, and it is 0 when never set.
        If f_CPTO IsNot Nothing Then
            MyVirement.ORIGINE = New tVIREMENTORIGINE
            If f_CPTO.TotCPT IsNot Nothing Then
                MyVirement.ORIGINE.CPTO = f_CPTO.TotCPT
            End If
            MyVirement.ORIGINE.MNTO = f_CPTO.f_MNT
            If f_CPTO.f_NOMDOINIT IsNot Nothing Then
                MyVirement.ORIGINE.NOMDOINIT = f_CPTO.f_NOMDOINIT
            End If
        End If
        ' A Nothing f_CPT entry leaves its LIDEST slot Nothing, which keeps the positions aligned
        ' with the table.
        If f_TAB_CPTDEST IsNot Nothing Then
            ReDim MyVirement.LIDEST(f_TAB_CPTDEST.Length - 1)
            For m = 0 To f_TAB_CPTDEST.Length - 1 Step 1
                If f_TAB_CPTDEST(m) IsNot Nothing Then
                    MyVirement.LIDEST(m) = New tVIREMENTDEST
                    If f_TAB_CPTDEST(m).TotCPT IsNot Nothing Then
                        MyVirement.LIDEST(m).CPTDEST = f_TAB_CPTDEST(m).TotCPT
                    End If
                    MyVirement.LIDEST(m).MNTDEST = f_TAB_CPTDEST(m).f_MNT
                    If f_TAB_CPTDEST(m).f_NOMBENEFULT IsNot Nothing Then
                        MyVirement.LIDEST(m).NOMBENEFULT = f_TAB_CPTDEST(m).f_NOMBENEFULT
                    End If
                End If
            Next
        End If
        ' Labels map one to one through f_LIB.TotLIB, and Nothing entries are left as empty slots.
        If f_TAB_LIB IsNot Nothing Then
            ReDim MyVirement.LIBS(f_TAB_LIB.Length - 1)
            For j = 0 To f_TAB_LIB.Length - 1 Step 1
                If f_TAB_LIB(j) IsNot Nothing Then
                    MyVirement.LIBS(j) = f_TAB_LIB(j).TotLIB
                End If
            Next
        End If
        Return MyVirement
    End Function
End Class
''' <summary>
''' A flat validator that converts to both the transfer validator type and the closure validator
''' type, since both carry IDVAL, NOMVAL and PREVAL.
''' </summary>
Public Class f_VALIDS
    'tREFVIRTVALID
    Public f_IDVAL As String
    Public f_NOMVAL As String
    Public f_PREVAL As String
    Sub New()

    End Sub
    Sub New(ByVal atREFVIRTVALID As tREFVIRTVALID)
        FromtREFVIRTVALID(atREFVIRTVALID)
    End Sub
    ''' <summary>
    ''' Copies the three strings as they are, Nothing included.
    ''' </summary>
    Sub FromtREFVIRTVALID(atREFVIRTVALID As tREFVIRTVALID)
        f_IDVAL = atREFVIRTVALID.IDVAL
        f_NOMVAL = atREFVIRTVALID.NOMVAL
        f_PREVAL = atREFVIRTVALID.PREVAL
    End Sub
    Function TotREFVIRTVALID() As tREFVIRTVALID
        Dim myREFVIRTVALID As New tREFVIRTVALID
        If f_IDVAL IsNot Nothing Then
            myREFVIRTVALID.IDVAL = f_IDVAL
        End If
        If f_NOMVAL IsNot Nothing Then
            myREFVIRTVALID.NOMVAL = f_NOMVAL
        End If
        If f_PREVAL IsNot Nothing Then
            myREFVIRTVALID.PREVAL = f_PREVAL
        End If
        Return myREFVIRTVALID
    End Function
    ''' <summary>
    ''' The same copy as TotREFVIRTVALID, but into tREFCLOTVALID for closure records.
    ''' </summary>
    Function TotREFCLOTVALID() As tREFCLOTVALID
        Dim myREFCLOTVALID As New tREFCLOTVALID
        If f_IDVAL IsNot Nothing Then
            myREFCLOTVALID.IDVAL = f_IDVAL
        End If
        If f_NOMVAL IsNot Nothing Then
            myREFCLOTVALID.NOMVAL = f_NOMVAL
        End If
        If f_PREVAL IsNot Nothing Then
            myREFCLOTVALID.PREVAL = f_PREVAL
        End If
        Return myREFCLOTVALID
    End Function
End Class
''' <summary>
''' Holds the fifteen account fields read from tCPT, plus the amount and the two names that
''' f_VIREMENT fills in from ORIGINE or LIDEST. This lets one class serve both the origin and the
''' destination side of a transfer.
''' </summary>
Public Class f_CPT
    'tCPT
    Public f_CPT_BBAN As String
    Public f_CPT_CBQ As String
    Public f_CPT_CGU As String
    Public f_CPT_CLERIB As String
    Public f_CPT_CPT As String
    Public f_CPT_Titulaire As String
    Public f_CPT_CPY As String
    Public f_CPT_CTR As String
    Public f_CPT_Nom As String
    Public f_CPT_Adresse As String
    Public f_CPT_CodePays As String
    Public f_CPT_NomBq As String
    Public f_CPT_AdresseBq As String
    Public f_CPT_CodePaysBq As String
    Public f_CPT_CodeBic As String

    'VIREMENTORIGINE
    Public f_MNT As Decimal
    Public f_NOMDOINIT As String

    'VIREMENTDEST
    Public f_NOMBENEFULT As String


    Sub New()

    End Sub
    Sub New(ByVal atCPT As tCPT)
        FromtCPT(atCPT)
    End Sub

    ''' <summary>
    ''' Fields whose source is Nothing are left untouched rather than cleared, so a reused instance
    ''' keeps its earlier values for them. atCPT itself is dereferenced and must not be Nothing.
    ''' </summary>
    Sub FromtCPT(atCPT As tCPT)
        If atCPT.BBAN IsNot Nothing Then
            f_CPT_BBAN = atCPT.BBAN
        End If
        If atCPT.CBQ IsNot Nothing Then
            f_CPT_CBQ = atCPT.CBQ
        End If
        If atCPT.CGU IsNot Nothing Then
            f_CPT_CGU = atCPT.CGU
        End If
        If atCPT.CLERIB IsNot Nothing Then
            f_CPT_CLERIB = atCPT.CLERIB
        End If
        If atCPT.CPT IsNot Nothing Then
            f_CPT_CPT = atCPT.CPT
        End If
        If atCPT.Titulaire IsNot Nothing Then
            f_CPT_Titulaire = atCPT.Titulaire
        End If
        If atCPT.CPY IsNot Nothing Then
            f_CPT_CPY = atCPT.CPY
        End If
        If atCPT.CTR IsNot Nothing Then
            f_CPT_CTR = atCPT.CTR
        End If
        If atCPT.Nom IsNot Nothing Then
            f_CPT_Nom = atCPT.Nom
        End If
        If atCPT.Adresse IsNot Nothing Then
            f_CPT_Adresse = atCPT.Adresse
        End If
        If atCPT.CodePays IsNot Nothing Then
            f_CPT_CodePays = atCPT.CodePays
        End If
        If atCPT.NomBq IsNot Nothing Then
            f_CPT_NomBq = atCPT.NomBq
        End If
        If atCPT.AdresseBq IsNot Nothing Then
            f_CPT_AdresseBq = atCPT.AdresseBq
        End If
        If atCPT.CodePaysBq IsNot Nothing Then
            f_CPT_CodePaysBq = atCPT.CodePaysBq
        End If
        If atCPT.CodeBic IsNot Nothing Then
            f_CPT_CodeBic = atCPT.CodeBic
        End If
    End Sub

    ''' <summary>
    ''' Returns a new tCPT built from the account fields only. Callers write the amount and name
    ''' extras separately.
    ''' </summary>
    Function TotCPT() As tCPT
        Dim mytCPT As New tCPT
        If f_CPT_BBAN IsNot Nothing Then
            mytCPT.BBAN = f_CPT_BBAN
        End If
        If f_CPT_CBQ IsNot Nothing Then
            mytCPT.CBQ = f_CPT_CBQ
        End If
        If f_CPT_CGU IsNot Nothing Then
            mytCPT.CGU = f_CPT_CGU
        End If
        If f_CPT_CLERIB IsNot Nothing Then
            mytCPT.CLERIB = f_CPT_CLERIB
        End If
        If f_CPT_CPT IsNot Nothing Then
            mytCPT.CPT = f_CPT_CPT
        End If
        If f_CPT_Titulaire IsNot Nothing Then
            mytCPT.Titulaire = f_CPT_Titulaire
        End If
        If f_CPT_CPY IsNot Nothing Then
            mytCPT.CPY = f_CPT_CPY
        End If
        If f_CPT_CTR IsNot Nothing Then
            mytCPT.CTR = f_CPT_CTR
        End If
        If f_CPT_Nom IsNot Nothing Then
            mytCPT.Nom = f_CPT_Nom
        End If
        If f_CPT_Adresse IsNot Nothing Then
            mytCPT.Adresse = f_CPT_Adresse
        End If
        If f_CPT_CodePays IsNot Nothing Then
            mytCPT.CodePays = f_CPT_CodePays
        End If
        If f_CPT_NomBq IsNot Nothing Then
            mytCPT.NomBq = f_CPT_NomBq
        End If
        If f_CPT_AdresseBq IsNot Nothing Then
            mytCPT.AdresseBq = f_CPT_AdresseBq
        End If
        If f_CPT_CodePaysBq IsNot Nothing Then
            mytCPT.CodePaysBq = f_CPT_CodePaysBq
        End If
        If f_CPT_CodeBic IsNot Nothing Then
            mytCPT.CodeBic = f_CPT_CodeBic
        End If
        Return mytCPT
    End Function
End Class
''' <summary>
''' A flat label made of an identifier and its text, mapped one to one with tLIB.
''' </summary>
Public Class f_LIB

    'tLIB
    Public f_IDLIB As String
    Public f_TXTLIB As String
    Sub New()

    End Sub
    Sub New(ByVal atLIB As tLIB)
        FromtLIB(atLIB)
    End Sub
    ''' <summary>
    ''' Copies both strings as they are, Nothing included, so TotLIB later skips whichever was
    ''' Nothing.
    ''' </summary>
    Sub FromtLIB(atLIB As tLIB)
        f_IDLIB = atLIB.IDLIB
        f_TXTLIB = atLIB.TXTLIB
    End Sub
    Function TotLIB() As tLIB
        Dim mytLIB As New tLIB
        If f_IDLIB IsNot Nothing Then
            mytLIB.IDLIB = f_IDLIB
        End If
        If f_TXTLIB IsNot Nothing Then
            mytLIB.TXTLIB = f_TXTLIB
        End If
        Return mytLIB
    End Function
End Class
''' <summary>
''' A closure affair pair with the same Nothing-skipping copy as the other flat classes.
''' </summary>
Public Class f_REFCLOTAFF

    Public f_IDAFF As String
    Public f_NOMAFF As String

    Sub New()

    End Sub
    Sub New(ByVal atREFCLOTAFF As tREFCLOTAFF)
        FromtREFCLOTAFF(atREFCLOTAFF)
    End Sub
    Sub FromtREFCLOTAFF(ByVal atREFCLOTAFF As tREFCLOTAFF)
        f_IDAFF = atREFCLOTAFF.IDAFF
        f_NOMAFF = atREFCLOTAFF.NOMAFF
    End Sub
    ''' <summary>
    ''' There is no declared return type, so this returns Object and f_REFCLOT relies on implicit
    ''' conversion when assigning it.
    ''' </summary>
    Function TotREFCLOTAFF()
        Dim myREFCLOTAFF As New tREFCLOTAFF
        If f_IDAFF IsNot Nothing Then
            myREFCLOTAFF.IDAFF = f_IDAFF
        End If
        If f_NOMAFF IsNot Nothing Then
            myREFCLOTAFF.NOMAFF = f_NOMAFF
        End If
        Return myREFCLOTAFF
    End Function
End Class
''' <summary>
''' One external key of a closure code. Its To method also returns Object.
''' </summary>
Public Class f_REFCLOTCODECLEEXT
    Public f_NOMCLEEXT As String
    Public f_VCLEEXT As String
    Sub New()

    End Sub
    Sub New(ByVal atREFCLOTCODECLEEXT As tREFCLOTCODECLEEXT)
        FromtREFCLOTCODECLEEXT(atREFCLOTCODECLEEXT)
    End Sub
    Sub FromtREFCLOTCODECLEEXT(ByVal atREFCLOTCODECLEEXT As tREFCLOTCODECLEEXT)
        f_NOMCLEEXT = atREFCLOTCODECLEEXT.NOMCLEEXT
        f_VCLEEXT = atREFCLOTCODECLEEXT.VCLEEXT
    End Sub
    Function TotREFCLOTCODECLEEXT()
        Dim myREFCLOTCODECLEEXT As New tREFCLOTCODECLEEXT
        If f_NOMCLEEXT IsNot Nothing Then
            myREFCLOTCODECLEEXT.NOMCLEEXT = f_NOMCLEEXT
        End If
        If f_VCLEEXT IsNot Nothing Then
            myREFCLOTCODECLEEXT.VCLEEXT = f_VCLEEXT
        End If
        Return myREFCLOTCODECLEEXT
    End Function

End Class
''' <summary>
''' A closure code block with two optional dates guarded by ...Specified flags, and a list of
''' external keys.
''' </summary>
Public Class f_REFCLOTCODE
    Public f_REFCLT As String
    Public f_REFEDI As String
    Public f_DTEDI As String
    Public f_REFTC As String
    Public f_DTTC As String
    Public f_REFEXT() As f_REFCLOTCODECLEEXT

    Sub New()

    End Sub
    Sub New(ByVal atREFCLOTCODE As tREFCLOTCODE)
        FromtREFCLOTCODE(atREFCLOTCODE)
    End Sub
    ''' <summary>
    ''' A date is copied only when its Specified flag is True. An unflagged date therefore stays
    ''' Nothing here, and TotREFCLOTCODE leaves the flag unset on the way back.
    ''' </summary>
    Sub FromtREFCLOTCODE(ByVal atREFCLOTCODE As tREFCLOTCODE)
        f_REFCLT = atREFCLOTCODE.REFCLT
        f_REFEDI = atREFCLOTCODE.REFEDI
        If atREFCLOTCODE.DTEDISpecified = True Then
            f_DTEDI = atREFCLOTCODE.DTEDI
        End If
        f_REFTC = atREFCLOTCODE.REFTC
        If atREFCLOTCODE.DTTCSpecified = True Then
            f_DTTC = atREFCLOTCODE.DTTC
        End If
        ' A Nothing REFEXT leaves f_REFEXT Nothing, and TotREFCLOTCODE then leaves the target's
        ' REFEXT untouched.
        If atREFCLOTCODE.REFEXT IsNot Nothing Then
            ReDim f_REFEXT(atREFCLOTCODE.REFEXT.Length - 1)
            For i = 0 To atREFCLOTCODE.REFEXT.Length - 1 Step 1
                f_REFEXT(i) = New f_REFCLOTCODECLEEXT((atREFCLOTCODE.REFEXT(i)))
            Next
        End If
    End Sub
    Function TotREFCLOTCODE()
        Dim myREFCLOTCODE As New tREFCLOTCODE
        If f_REFCLT IsNot Nothing Then
            myREFCLOTCODE.REFCLT = f_REFCLT
        End If
        If f_REFEDI IsNot Nothing Then
            myREFCLOTCODE.REFEDI = f_REFEDI
        End If
        If f_DTEDI IsNot Nothing Then
            myREFCLOTCODE.DTEDI = f_DTEDI
            myREFCLOTCODE.DTEDISpecified = True
        End If
        If f_REFTC IsNot Nothing Then
            myREFCLOTCODE.REFTC = f_REFTC
        End If
        If f_DTTC IsNot Nothing Then
            myREFCLOTCODE.DTTC = f_DTTC
            myREFCLOTCODE.DTTCSpecified = True
        End If
        If f_REFEXT IsNot Nothing Then
            ReDim myREFCLOTCODE.REFEXT(f_REFEXT.Length - 1)
            For i = 0 To f_REFEXT.Length - 1 Step 1
                If f_REFEXT(i) IsNot Nothing Then
                    ' DirectCast is needed because TotREFCLOTCODECLEEXT returns Object.
                    myREFCLOTCODE.REFEXT(i) = DirectCast(f_REFEXT(i).TotREFCLOTCODECLEEXT, tREFCLOTCODECLEEXT)
                End If
            Next
        End If
        Return myREFCLOTCODE
    End Function

End Class
''' <summary>
''' The same fields and copying as f_VALIDS, but typed for tREFCLOTVALID only.
''' </summary>
Public Class f_REFCLOTVALID
    Public f_IDVAL As String
    Public f_NOMVAL As String
    Public f_PREVAL As String
    Sub New()

    End Sub
    Sub New(ByVal atREFCLOTVALID As tREFCLOTVALID)
        FromtREFCLOTVALID(atREFCLOTVALID)
    End Sub
    Sub FromtREFCLOTVALID(atREFCLOTVALID As tREFCLOTVALID)
        f_IDVAL = atREFCLOTVALID.IDVAL
        f_NOMVAL = atREFCLOTVALID.NOMVAL
        f_PREVAL = atREFCLOTVALID.PREVAL
    End Sub
    Function TotREFCLOTVALID() As tREFCLOTVALID
        Dim myREFCLOTVALID As New tREFCLOTVALID
        If f_IDVAL IsNot Nothing Then
            myREFCLOTVALID.IDVAL = f_IDVAL
        End If
        If f_NOMVAL IsNot Nothing Then
            myREFCLOTVALID.NOMVAL = f_NOMVAL
        End If
        If f_PREVAL IsNot Nothing Then
            myREFCLOTVALID.PREVAL = f_PREVAL
        End If
        Return myREFCLOTVALID
    End Function
End Class
''' <summary>
''' A closure reference made of validators, client, an optional state, and the nested code and
''' affair blocks.
''' </summary>
Public Class f_REFCLOT
    ''' <summary>
    ''' Holds f_VALIDS, not f_REFCLOTVALID. The entries are filled field by field when loading.
    ''' </summary>
    Public f_TAB_VALIDS As f_VALIDS()
    Public f_IDCLT As String
    Public f_NOMCLT As String
    Public f_ETAT As String
    Public f_CODE As f_REFCLOTCODE
    Public f_AFF As f_REFCLOTAFF
    Sub New()

    End Sub
    Sub New(ByVal atREFCLOT As tREFCLOT)
        FromtREFCLOT(atREFCLOT)
    End Sub
    ''' <summary>
    ''' VALIDS, CODE and AFF are read without checks, so all must be present. ETAT is kept only when
    ''' ETATSpecified is True.
    ''' </summary>
    Sub FromtREFCLOT(ByVal atREFCLOT As tREFCLOT)
        ReDim f_TAB_VALIDS(atREFCLOT.VALIDS.Length - 1)
        For i = 0 To atREFCLOT.VALIDS.Length - 1 Step 1
            f_TAB_VALIDS(i) = New f_VALIDS
            f_TAB_VALIDS(i).f_IDVAL = atREFCLOT.VALIDS(i).IDVAL
            f_TAB_VALIDS(i).f_NOMVAL = atREFCLOT.VALIDS(i).NOMVAL
            f_TAB_VALIDS(i).f_PREVAL = atREFCLOT.VALIDS(i).PREVAL
        Next
        f_IDCLT = atREFCLOT.IDCLT
        f_NOMCLT = atREFCLOT.NOMCLT
        If atREFCLOT.ETATSpecified = True Then
            f_ETAT = atREFCLOT.ETAT
        End If
        f_CODE = New f_REFCLOTCODE(atREFCLOT.CODE)
        f_AFF = New f_REFCLOTAFF(atREFCLOT.AFF)
    End Sub
    ''' <summary>
    ''' Returns Object. Each VALIDS entry is rebuilt field by field, so every slot of f_TAB_VALIDS
    ''' must hold an object, whereas TotVIREMENT skips Nothing entries.
    ''' </summary>
    Function TotREFCLOT()
        Dim myREFCLOT As New tREFCLOT
        If f_TAB_VALIDS IsNot Nothing Then
            ReDim myREFCLOT.VALIDS(f_TAB_VALIDS.Length - 1)
            For i = 0 To f_TAB_VALIDS.Length - 1 Step 1
                myREFCLOT.VALIDS(i) = New tREFCLOTVALID
                If f_TAB_VALIDS(i).f_IDVAL IsNot Nothing Then
                    myREFCLOT.VALIDS(i).IDVAL = f_TAB_VALIDS(i).f_IDVAL
                End If
                If f_TAB_VALIDS(i).f_NOMVAL IsNot Nothing Then
                    myREFCLOT.VALIDS(i).NOMVAL = f_TAB_VALIDS(i).f_NOMVAL
                End If
                If f_TAB_VALIDS(i).f_PREVAL IsNot Nothing Then
                    myREFCLOT.VALIDS(i).PREVAL = f_TAB_VALIDS(i).f_PREVAL
                End If
            Next
        End If
        If f_IDCLT IsNot Nothing Then
            myREFCLOT.IDCLT = f_IDCLT
        End If
        If f_NOMCLT IsNot Nothing Then
            myREFCLOT.NOMCLT = f_NOMCLT
        End If
        ' ETATSpecified is raised together with the value. An unset state leaves the flag
        ' untouched.
        If f_ETAT IsNot Nothing Then
            myREFCLOT.ETAT = f_ETAT
            myREFCLOT.ETATSpecified = True
        End If
        If f_CODE IsNot Nothing Then
            myREFCLOT.CODE = f_CODE.TotREFCLOTCODE
        End If
        If f_AFF IsNot Nothing Then
            myREFCLOT.AFF = f_AFF.TotREFCLOTAFF
        End If
        Return myREFCLOT
    End Function
End Class
''' <summary>
''' A closure origin: an account plus an amount kept as text.
''' </summary>
Public Class f_CLOTUREORIGINE
    Public f_CPTO As f_CPT
    Public f_MNTO As String
    Public f_NOMDOINIT As String
    Sub New()

    End Sub
    Sub New(ByVal atCLOTUREORIGINE As tCLOTUREORIGINE_CLOT)
        FromtCLOTUREORIGINE(atCLOTUREORIGINE)
    End Sub
    ''' <summary>
    ''' MNTO is read without checking MNTOSpecified. CPTO must be present because f_CPT dereferences
    ''' it.
    ''' </summary>
    Sub FromtCLOTUREORIGINE(ByVal atCLOTUREORIGINE As tCLOTUREORIGINE_CLOT)
        f_CPTO = New f_CPT(atCLOTUREORIGINE.CPTO)
        f_MNTO = atCLOTUREORIGINE.MNTO
    End Sub
    Function TotCLOTUREORIGINE()
        Dim tCLOTUREORIGINE As New tCLOTUREORIGINE_CLOT
        If f_CPTO IsNot Nothing Then
            tCLOTUREORIGINE.CPTO = f_CPTO.TotCPT
        End If
        ' The flag is cleared first, so a Nothing or empty amount is marked absent.
        tCLOTUREORIGINE.MNTOSpecified = False
        If f_MNTO IsNot Nothing Then
            If f_MNTO <> "" Then
                tCLOTUREORIGINE.MNTOSpecified = True
                ' A decimal point becomes a comma before assignment, so "1234.56" is sent as
                ' "1234,56". Text that already uses a comma passes through unchanged.
                tCLOTUREORIGINE.MNTO = f_MNTO.Replace(".", ",")
            End If
        End If
        Return tCLOTUREORIGINE
    End Function
End Class
