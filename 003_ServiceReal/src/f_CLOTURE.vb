''' <summary>
''' Converts a closure record between tCLOTURE and a flat wrapper. FromtCLOTURE copies dates,
''' currency, origin, closure reference, destination and labels in. TotCLOTURE builds a new tCLOTURE
''' back from the fields, sending nested parts through their own wrappers. The destination's account
''' and amount are held in two flat fields.
''' </summary>
Public Class f_CLOTURE
    Public f_CLODTCREAT As String 
    Public f_CLODTEFFET As String 
    Public f_CLODEVISE As String 
    Public f_CLOORIGINE As f_CLOTUREORIGINE 
    Public f_CLOREFCLOT As f_REFCLOT 
    Public f_CLODESTCLOT_CPTDEST As f_CPT 
    Public f_CLODESTCLOT_MNTDEST As String 
    Public f_CLOLIBS As f_LIB() 
    Public Sub New()
    End Sub
    Public Sub New(ByVal atCLOTURE As tCLOTURE)
        FromtCLOTURE(atCLOTURE)
    End Sub
    ''' <summary>
    ''' Requires DEST_CLOT to be set, since its CPTDEST and MNTDEST are read without a check;
    ''' origin, reference and labels are converted only when present.
    ''' </summary>
    Public Sub FromtCLOTURE(ByVal atCLOTURE As tCLOTURE)
        f_CLODTCREAT = atCLOTURE.DTCREAT
        f_CLODTEFFET = atCLOTURE.DTEFFET
        f_CLODEVISE = atCLOTURE.DEVISE
        If Not atCLOTURE.ORIGINE_CLOT Is Nothing Then
            f_CLOORIGINE = New f_CLOTUREORIGINE(atCLOTURE.ORIGINE_CLOT)
        End If
        If Not atCLOTURE.REFCLOT Is Nothing Then
            f_CLOREFCLOT = New f_REFCLOT(atCLOTURE.REFCLOT)
        End If
        f_CLODESTCLOT_CPTDEST = New f_CPT(atCLOTURE.DEST_CLOT.CPTDEST)
        f_CLODESTCLOT_MNTDEST = atCLOTURE.DEST_CLOT.MNTDEST
        If Not atCLOTURE.LIBS Is Nothing Then
            ReDim f_CLOLIBS(atCLOTURE.LIBS.Length - 1)
            For ulI As Integer = 0 To atCLOTURE.LIBS.Length - 1
                f_CLOLIBS(ulI) = New f_LIB(atCLOTURE.LIBS(ulI))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the tCLOTURE typed as Object; DEST_CLOT is always created, so the result carries a
    ''' destination even when account and amount are Nothing.
    ''' </summary>
    Public Function TotCLOTURE()
        Dim ltCLOTURE As New tCLOTURE
        If Not f_CLODTCREAT Is Nothing Then
            ltCLOTURE.DTCREAT = f_CLODTCREAT
        End If
        If Not f_CLODTEFFET Is Nothing Then
            ltCLOTURE.DTEFFET = f_CLODTEFFET
        End If
        If Not f_CLODEVISE Is Nothing Then
            ltCLOTURE.DEVISE = f_CLODEVISE
        End If
        If Not f_CLOORIGINE Is Nothing Then
            ltCLOTURE.ORIGINE_CLOT = f_CLOORIGINE.TotCLOTUREORIGINE
        End If
        If Not f_CLOREFCLOT Is Nothing Then
            ltCLOTURE.REFCLOT = f_CLOREFCLOT.TotREFCLOT
        End If
        ltCLOTURE.DEST_CLOT = New tCLOTUREDEST_CLOT
        If Not f_CLODESTCLOT_CPTDEST Is Nothing Then
            ltCLOTURE.DEST_CLOT.CPTDEST = f_CLODESTCLOT_CPTDEST.TotCPT
        End If
        ' MNTDESTSpecified stays False for Nothing or empty text, so the amount is left out; text
        ' that Decimal.Parse can't read throws a FormatException out of TotCLOTURE.
        ltCLOTURE.DEST_CLOT.MNTDESTSpecified = False
        If Not f_CLODESTCLOT_MNTDEST Is Nothing Then
            If f_CLODESTCLOT_MNTDEST <> "" Then
                ltCLOTURE.DEST_CLOT.MNTDESTSpecified = True
                ' The comma becomes a dot before parsing with the invariant culture:
                ' "1234,56" becomes "1234.56".
                ltCLOTURE.DEST_CLOT.MNTDEST = Decimal.Parse(f_CLODESTCLOT_MNTDEST.Replace(",", "."), System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture)
            End If
        End If
        Return ltCLOTURE
    End Function
End Class
