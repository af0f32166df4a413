''' <summary>
''' Mirrors the code block tCODE of an opening reference. FromtREFOUVCODE copies the references, the
''' two dates and the external keys, the keys going into f_CODECLEEXT entries. TotREFOUVCODE builds
''' a tCODE from them and converts each key back through TotCODECLEEXT.
''' </summary>
Public Class f_REFOUVCODE
    Public f_REFCLT As String 
    Public f_REFEDI As String 
    Public f_DTEDI As Date 
    Public DTEDISpecified As Boolean 
    Public f_REFTC As String 
    Public f_DTTC As Date 
    Public DTTCSpecified As Boolean 
    Public f_REFEXT As f_CODECLEEXT() 
    Public Sub New()
    End Sub
    Public Sub New(ByVal atREFOUVCODE As tCODE)
        FromtREFOUVCODE(atREFOUVCODE)
    End Sub
    Public Sub FromtREFOUVCODE(ByVal atREFOUVCODE As tCODE)
        f_REFCLT = atREFOUVCODE.REFCLT
        f_REFEDI = atREFOUVCODE.REFEDI    
        f_DTEDI = atREFOUVCODE.DTEDI
        f_REFTC = atREFOUVCODE.REFTC
        f_DTTC = atREFOUVCODE.DTTC
        If Not atREFOUVCODE.REFEXT Is Nothing Then
            ReDim f_REFEXT(atREFOUVCODE.REFEXT.Length - 1)
            For ulI As Integer = 0 To atREFOUVCODE.REFEXT.Length - 1
                ' Each key is filled field by field, to the same effect as the tCODECLEEXT
                ' constructor of f_CODECLEEXT.
                f_REFEXT(ulI) = New f_CODECLEEXT
                f_REFEXT(ulI).f_NOMCLEEXT = atREFOUVCODE.REFEXT(ulI).NOMCLEEXT
                f_REFEXT(ulI).f_VCLEEXT = atREFOUVCODE.REFEXT(ulI).VCLEEXT
            Next
        End If
    End Sub
    ''' <summary>
    ''' The codes, dates and external keys are copied back.
    ''' </summary>
    Public Function TotREFOUVCODE() As tCODE
        ' Unlike the other To methods, strings are assigned without Nothing checks, so a Nothing
        ' field passes through as Nothing.
        Dim ltREFOUVCODE As New tCODE
        ltREFOUVCODE.REFCLT = f_REFCLT
        ltREFOUVCODE.REFEDI = f_REFEDI 
        ltREFOUVCODE.DTEDI = f_DTEDI
        ltREFOUVCODE.REFTC = f_REFTC
        ltREFOUVCODE.DTTC = f_DTTC
        ' Every element of f_REFEXT must be non-Nothing, since TotCODECLEEXT is called on each
        ' one.
        If Not f_REFEXT Is Nothing Then
            ReDim ltREFOUVCODE.REFEXT(f_REFEXT.Length - 1)
            For ulI As Integer = 0 To f_REFEXT.Length - 1
                ltREFOUVCODE.REFEXT(ulI) = f_REFEXT(ulI).TotCODECLEEXT
            Next
        End If
        Return ltREFOUVCODE
    End Function
End Class
