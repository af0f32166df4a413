''' <summary>
''' Holds a reference record in flat fields: client identity, type, state, reference codes, external
''' keys and an optional affair. From these it builds either a tREFVIRT or a tREFCLOT, which are
''' filled the same way except that tREFCLOT gets no TYPE. Child arrays are converted element by
''' element through each child's own method. A Nothing element leaves a Nothing slot at the same
''' index, so the positions stay aligned. The CODE part is always created, while the AFF part only
''' exists when f_AFF_IDAFF is set.
''' </summary>
Public Class f_REFVIRT
    Public f_TAB_VALIDS() As f_VALIDS

    'identif
    Public f_IDCLT As String
    Public f_NOMCLT As String

    Public f_TYPE As String
    ''' <summary>
    ''' Copied without change into both tREFVIRT and tREFCLOT.
    ''' </summary>
    Public f_ETAT As tREFVIRTETAT

    'references
    Public f_CODE_REFCLT As String
    Public f_CODE_REFEDI As String
    Public f_CODE_DTEDI As String
    Public f_CODE_REFTC As String
    Public f_CODE_DTTC As String
    Public f_TAB_CODE_REFEXT() As f_REFVIRTCODECLEEXT

    Public f_AFF_IDAFF As String
    Public f_AFF_NOMAFF As String

    Public Function TotREFVIRT() As tREFVIRT
        Dim aTREF As New tREFVIRT()

        If f_TAB_VALIDS IsNot Nothing Then
            ' The target array has the same length as the source array. For example, with 3
            ' validations where index 1 is Nothing, slots 0 and 2 are converted and slot 1 stays
            ' Nothing.
            ReDim aTREF.VALIDS(f_TAB_VALIDS.Length - 1)
            For i As Integer = 0 To f_TAB_VALIDS.Length - 1
                If f_TAB_VALIDS(i) IsNot Nothing Then aTREF.VALIDS(i) = f_TAB_VALIDS(i).TotREFVIRTVALID()
            Next
        End If

        If f_IDCLT IsNot Nothing Then aTREF.IDCLT = f_IDCLT
        If f_NOMCLT IsNot Nothing Then aTREF.NOMCLT = f_NOMCLT

        ' TYPE and ETAT are assigned even when they are Nothing or at their default, unlike the
        ' guarded fields.
        aTREF.TYPE = f_TYPE
        aTREF.ETAT = f_ETAT

        ' CODE is created even when all the code fields are Nothing, so the result always carries
        ' a CODE object.
        aTREF.CODE = New tREFVIRTCODE()
        If f_CODE_REFCLT IsNot Nothing Then aTREF.CODE.REFCLT = f_CODE_REFCLT
        If f_CODE_REFEDI IsNot Nothing Then aTREF.CODE.REFEDI = f_CODE_REFEDI
        If f_CODE_DTEDI IsNot Nothing Then aTREF.CODE.DTEDI = f_CODE_DTEDI
        If f_CODE_REFTC IsNot Nothing Then aTREF.CODE.REFTC = f_CODE_REFTC
        If f_CODE_DTTC IsNot Nothing Then aTREF.CODE.DTTC = f_CODE_DTTC

        If f_TAB_CODE_REFEXT IsNot Nothing Then
            ReDim aTREF.CODE.REFEXT(f_TAB_CODE_REFEXT.Length - 1)
            For i As Integer = 0 To f_TAB_CODE_REFEXT.Length - 1
                If f_TAB_CODE_REFEXT(i) IsNot Nothing Then aTREF.CODE.REFEXT(i) = f_TAB_CODE_REFEXT(i).TotREFVIRTCODECLEEXT()
            Next
        End If

        ' AFF is only built when the affair ID is set. For example, f_AFF_NOMAFF "X" with
        ' f_AFF_IDAFF Nothing gives no AFF, and the name is dropped.
        If f_AFF_IDAFF IsNot Nothing Then
            aTREF.AFF = New tREFVIRTAFF()
            If f_AFF_IDAFF IsNot Nothing Then aTREF.AFF.IDAFF = f_AFF_IDAFF
            If f_AFF_NOMAFF IsNot Nothing Then aTREF.AFF.NOMAFF = f_AFF_NOMAFF
        End If



        Return aTREF
    End Function


    ''' <summary>
    ''' Builds the tREFCLOT form of the same data, using TotREFCLOTVALID for each validation and
    ''' setting no TYPE.
    ''' </summary>
    Public Function TotREFCLOT() As tREFCLOT
        Dim aTREF As New tREFCLOT()

        If f_TAB_VALIDS IsNot Nothing Then
            ReDim aTREF.VALIDS(f_TAB_VALIDS.Length - 1)
            For i As Integer = 0 To f_TAB_VALIDS.Length - 1
                If f_TAB_VALIDS(i) IsNot Nothing Then aTREF.VALIDS(i) = f_TAB_VALIDS(i).TotREFCLOTVALID()
            Next
        End If

        If f_IDCLT IsNot Nothing Then aTREF.IDCLT = f_IDCLT
        If f_NOMCLT IsNot Nothing Then aTREF.NOMCLT = f_NOMCLT

        aTREF.ETAT = f_ETAT

        aTREF.CODE = New tREFCLOTCODE()
        If f_CODE_REFCLT IsNot Nothing Then aTREF.CODE.REFCLT = f_CODE_REFCLT
        If f_CODE_REFEDI IsNot Nothing Then aTREF.CODE.REFEDI = f_CODE_REFEDI
        If f_CODE_DTEDI IsNot Nothing Then aTREF.CODE.DTEDI = f_CODE_DTEDI
        If f_CODE_REFTC IsNot Nothing Then aTREF.CODE.REFTC = f_CODE_REFTC
        If f_CODE_DTTC IsNot Nothing Then aTREF.CODE.DTTC = f_CODE_DTTC

        If f_TAB_CODE_REFEXT IsNot Nothing Then
            ReDim aTREF.CODE.REFEXT(f_TAB_CODE_REFEXT.Length - 1)
            For i As Integer = 0 To f_TAB_CODE_REFEXT.Length - 1
                ' The stored keys are f_REFVIRTCODECLEEXT objects, so each one is copied into a
                ' temporary f_REFCLOTCODECLEEXT whose own method then produces the tREFCLOT key.
                If f_TAB_CODE_REFEXT(i) IsNot Nothing Then aTREF.CODE.REFEXT(i) = (New f_REFCLOTCODECLEEXT With {.f_NOMCLEEXT = f_TAB_CODE_REFEXT(i).f_NOMCLEEXT, .f_VCLEEXT = f_TAB_CODE_REFEXT(i).f_VCLEEXT}).TotREFCLOTCODECLEEXT()
            Next
        End If

        If f_AFF_IDAFF IsNot Nothing Then
            aTREF.AFF = New tREFCLOTAFF()
            If f_AFF_IDAFF IsNot Nothing Then aTREF.AFF.IDAFF = f_AFF_IDAFF
            If f_AFF_NOMAFF IsNot Nothing Then aTREF.AFF.NOMAFF = f_AFF_NOMAFF
        End If
        Return aTREF

    End Function

End Class

Public Class f_REFVIRTCODECLEEXT
    Public f_NOMCLEEXT As String
    Public f_VCLEEXT As String

    ''' <summary>
    ''' Has no As clause, so it returns Object. Callers assign the result into the typed REFEXT
    ''' array.
    ''' </summary>
    Public Function TotREFVIRTCODECLEEXT()
        Dim a As New tREFVIRTCODECLEEXT
        If f_NOMCLEEXT IsNot Nothing Then a.NOMCLEEXT = f_NOMCLEEXT
        If f_VCLEEXT IsNot Nothing Then a.VCLEEXT = f_VCLEEXT
        Return a
    End Function
End Class
