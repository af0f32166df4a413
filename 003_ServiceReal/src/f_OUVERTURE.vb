''' <summary>
''' Converts an account opening between tOUVERTURE and a wrapper. FromtOUVERTURE copies dates and
''' currency, and builds an f_REFOUV and one f_LIB from the nested reference and label block when
''' they are present. TotOUVERTURE rebuilds a tOUVERTURE from the fields that aren't Nothing,
''' passing reference and label to their own To methods.
''' </summary>
Public Class f_OUVERTURE
    Public f_OUVDTCREAT As String 
    Public f_OUVDTEFFET As String
    Public f_OUVDEVISE As String 
    Public f_OUVREFOUV As f_REFOUV
    Public f_OUVLIBS As f_LIB
    Private Property f_CLOORIGINE As Object
    Public Sub New()
    End Sub
    Public Sub New(ByVal atOUVERTURE As tOUVERTURE)
        FromtOUVERTURE(atOUVERTURE)
    End Sub
    Public Sub FromtOUVERTURE(ByVal atOUVERTURE As tOUVERTURE)
        f_OUVDTCREAT = atOUVERTURE.DTCREAT
        f_OUVDTEFFET = atOUVERTURE.DTEFFET
        f_OUVDEVISE = atOUVERTURE.DEVISE
        If Not atOUVERTURE.REFOUV Is Nothing Then
            f_OUVREFOUV = New f_REFOUV(atOUVERTURE.REFOUV)
        End If
        ' Only the single LIB inside LIBS is kept, as one f_LIB rather than the array that
        ' f_CLOTURE holds.
        If Not atOUVERTURE.LIBS Is Nothing Then
            f_OUVLIBS = New f_LIB(atOUVERTURE.LIBS.LIB)
        End If
    End Sub
    ''' <summary>
    ''' Returns the tOUVERTURE typed as Object.
    ''' </summary>
    Public Function TotOUVERTURE()
        Dim ltOUVERTURE As New tOUVERTURE 
        If Not f_OUVDTCREAT Is Nothing Then
            ltOUVERTURE.DTCREAT = f_OUVDTCREAT
        End If
        If Not f_OUVDTEFFET Is Nothing Then
            ltOUVERTURE.DTEFFET = f_OUVDTEFFET
        End If
        If Not f_OUVDEVISE Is Nothing Then
            ltOUVERTURE.DEVISE = f_OUVDEVISE
        End If
        ' f_OUVLIBS is used without a Nothing check, so it must be set before
        ' converting.
        If Not f_OUVREFOUV Is Nothing Then
            ltOUVERTURE.REFOUV = f_OUVREFOUV.TotREFOUV()
        End If
        ltOUVERTURE.LIBS.LIB = f_OUVLIBS.TotLIB()
        Return ltOUVERTURE
    End Function
End Class
