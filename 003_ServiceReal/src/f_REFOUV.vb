''' <summary>
''' Mirrors the opening reference tREFOUV. FromtREFOUV copies the validators into f_VALIDS entries,
''' along with the client and account strings, the state and the code. TotREFOUV rebuilds a tREFOUV
''' from them. TYPE and ETAT are held as strings and turned back into tTYPE and tETAT with
''' Enum.Parse, and CODE goes through f_REFOUVCODE.
''' </summary>
Public Class f_REFOUV
    Public f_TAB_VALIDS() As f_VALIDS
    Public f_IDCLT As String 
    Public f_NOMCLT As String
    Public f_TYPE As String 
    Public f_CPTRATACH As String
    Public f_NUMCPT As String
    Public f_LIBCPT As String
    Public f_ETAT As String 
    Public f_CODE As f_REFOUVCODE
    Public Sub New()
    End Sub
    Public Sub New(ByVal atREFOUV As tREFOUV)
        FromtREFOUV(atREFOUV)
    End Sub
    Public Sub FromtREFOUV(ByVal atREFOUV As tREFOUV)
        ' Requires VALIDS to be non-Nothing, since its Length is read without a check; for
        ' example, two validators give ReDim f_TAB_VALIDS(1) with entries 0 and 1.
        ReDim f_TAB_VALIDS(atREFOUV.VALIDS.Length - 1)
        For ulI = 0 To atREFOUV.VALIDS.Length - 1
            f_TAB_VALIDS(ulI) = New f_VALIDS
            f_TAB_VALIDS(ulI).f_IDVAL = atREFOUV.VALIDS(ulI).IDVAL
            f_TAB_VALIDS(ulI).f_NOMVAL = atREFOUV.VALIDS(ulI).NOMVAL
            f_TAB_VALIDS(ulI).f_PREVAL = atREFOUV.VALIDS(ulI).PREVAL
        Next
        f_IDCLT = atREFOUV.IDCLT
        f_NOMCLT = atREFOUV.NOMCLT
        f_TYPE = atREFOUV.TYPE
        f_CPTRATACH = atREFOUV.CPTRATACH
        f_NUMCPT = atREFOUV.NUMCPT
        f_LIBCPT = atREFOUV.LIBCPT
        ' ETAT is copied only when the source flags it as specified, so f_ETAT otherwise keeps its
        ' previous value.
        If atREFOUV.ETATSpecified Then
            f_ETAT = atREFOUV.ETAT
        End If
        ' CODE is wrapped without a check, so f_CODE is never Nothing after this call.
        f_CODE = New f_REFOUVCODE(atREFOUV.CODE)
    End Sub
    Public Function TotREFOUV() As tREFOUV
        Dim ltREFOUV As New tREFOUV
        If Not f_TAB_VALIDS Is Nothing Then
            ReDim ltREFOUV.VALIDS(f_TAB_VALIDS.Length - 1)
            For ulI As Integer = 0 To f_TAB_VALIDS.Length - 1
                ltREFOUV.VALIDS(ulI) = New tVALIDSVALID
                If Not f_TAB_VALIDS(ulI).f_IDVAL Is Nothing Then
                    ltREFOUV.VALIDS(ulI).IDVAL = f_TAB_VALIDS(ulI).f_IDVAL
                End If
                If Not f_TAB_VALIDS(ulI).f_NOMVAL Is Nothing Then
                    ltREFOUV.VALIDS(ulI).NOMVAL = f_TAB_VALIDS(ulI).f_NOMVAL
                End If
                If Not f_TAB_VALIDS(ulI).f_PREVAL Is Nothing Then
                    ltREFOUV.VALIDS(ulI).PREVAL = f_TAB_VALIDS(ulI).f_PREVAL
                End If
            Next 
        End If
        If Not f_IDCLT Is Nothing Then
            ltREFOUV.IDCLT = f_IDCLT
        End If
        If Not f_NOMCLT Is Nothing Then
            ltREFOUV.NOMCLT = f_NOMCLT
        End If
        If Not f_TYPE Is Nothing Then
            ' Enum.Parse throws ArgumentException when the text is neither a tTYPE member name nor
            ' a number.
            ltREFOUV.TYPE = [Enum].Parse(GetType(tTYPE), f_TYPE)
        End If
        If Not f_CPTRATACH Is Nothing Then
            ltREFOUV.CPTRATACH = f_CPTRATACH
        End If
        If Not f_NUMCPT Is Nothing Then
            ltREFOUV.NUMCPT = f_NUMCPT
        End If
        If Not f_LIBCPT Is Nothing Then
            ltREFOUV.LIBCPT = f_LIBCPT
        End If
        ' ETATSpecified starts False and becomes True only for non-empty text, so a state absent
        ' on input is left out again on output.
        ltREFOUV.ETATSpecified = False
        If Not f_ETAT Is Nothing Then
            If f_ETAT <> "" Then
                ltREFOUV.ETAT = [Enum].Parse(GetType(tETAT), f_ETAT)  
                ltREFOUV.ETATSpecified = True
            End If
        End If
        If Not f_CODE Is Nothing Then
            ltREFOUV.CODE = f_CODE.TotREFOUVCODE
        End If
        Return ltREFOUV
    End Function
End Class
