' Signs files with a smart card through ModOpenTrust and reads the cardholder's distinguished name
' (DN). GetTrustyVers builds a version prefix from the registry, and each entry point tests that
' prefix before it calls the native layer. SigneUnFichier opens a signing session, takes the DN
' from the string the init call returns, writes a companion .txt file, hands the source bytes to
' OT_SignActe and writes the signed output. GetDNUser signs a throwaway XML file in C:\tmp and
' reads the DN from the shared gStrDn, which SigneUnFichier sets. GetRole and GetDnToutRole choose
' the init arguments from the card type and then call GetDn.
Imports Common.Logging
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Text
Imports System.Xml
Imports ServiceRealOT

Module ModCarte

    Private log As ILog = LogManager.GetLogger(GetType(ModCarte))

    Public Function GetTrustyVers() As String

        Dim aVers As String = ""
        If aVers = "" Then
            Try
                ' A missing key makes OpenSubKey return Nothing, so GetValue throws and the empty
                ' Catch leaves aVers empty; VB treats Nothing as equal to "", so the 32-bit
                ' registry view is tried next.
                aVers = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\Morpho\DXSApi").GetValue("ProductVersion"))
            Catch ex As Exception
            End Try
        End If
        If aVers = "" Then
            Try
                aVers = CStr(Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Morpho\DXSApi").GetValue("ProductVersion"))
            Catch ex As Exception
            End Try
        End If
        ' A version of "5.2" gives "OT_DXS_5.2", and no version gives "OT_"; both results begin
        ' with "OT_", the prefix the callers test.
        If aVers <> "" Then
            Return "OT_DXS_" + aVers
        Else
            Return "OT_"
        End If

    End Function

    ''' <summary>
    ''' Returns 0 and passes the DN back through aUserDN when the signed file appears; otherwise
    ''' returns -1 with an empty DN, and any exception is shown in a message box.
    ''' </summary>
    Public Function GetDNUser(ByRef aUserDN As String) As Integer
        Dim aDNUser As String
        Dim ret As Integer = -1

        aDNUser = ""
        Try
            gVersSign = GetTrustyVers()
            ' Test si ExtraitDN pour Trusty
            If gVersSign.StartsWith("OT_") Then
                System.IO.Directory.CreateDirectory("C:\tmp")
                File.Delete("C:\tmp\D.xml")
                File.Delete("C:\tmp\S_D.xml")
                File.Delete("C:\tmp\S_D.txt")
                ' The payload only has to be signable; the signing call in mode 2 is what reveals
                ' the DN.
                Dim aFile As Stream = File.Open("C:\tmp\D.xml", FileMode.Create, FileAccess.Write)
                Dim aSW As New StreamWriter(aFile)
                aSW.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
                aSW.WriteLine("<Test id=""ExtraitDN"">")
                aSW.WriteLine("<A>B</A>")
                aSW.WriteLine("</Test>")
                aSW.Close()
                ' SigneUnFichier deletes S_D.xml first in mode 2 and writes it only when signing
                ' succeeds, so its existence shows that gStrDn was filled by this run.
                SigneUnFichier("ExtraitDN", "C:\tmp\D.xml", "C:\tmp\S_D.xml", 2)
                If File.Exists("C:\tmp\S_D.xml") Then
                    aDNUser = gStrDn
                    ret = 0
                End If
                File.Delete("C:\tmp\D.xml")
                File.Delete("C:\tmp\S_D.xml")
                File.Delete("C:\tmp\S_D.txt")
            End If
        Catch excpt As Exception
            MsgBox(excpt.ToString())
        End Try

        aUserDN = aDNUser
        Return ret
    End Function

    ''' <summary>
    ''' aCompta selects the mode: 1 signs with the "DonneesOFFICE" profile, 2 with "ExtraitDN", and
    ''' any other value with "DonneesSigneesNIRef" using file names relative to
    ''' C:\Pelvimex\Authentic\Fichiers\. Returns 0 on success, 1 when the session cannot open, or
    ''' the native error code.
    ''' </summary>
    Public Function SigneUnFichier(ByVal aIdSign As String, aSrcFile As String, aDestFile As String, Optional aCompta As Integer = 0) As Integer
        If aCompta = 1 Or aCompta = 2 Then
            If File.Exists(aDestFile) Then File.Delete(aDestFile)
            ' Replace swaps every ".xml" in the path, so "C:\tmp\S_D.xml" becomes "C:\tmp\S_D.txt"
            ' for the companion file.
            If File.Exists(aDestFile.Replace(".xml", ".txt")) Then File.Delete(aDestFile.Replace(".xml", ".txt"))
        End If

        gVersSign = GetTrustyVers()
        Dim ApCert As IntPtr
        Dim ApDon As IntPtr
        Dim ApExtProfSign As IntPtr
        Dim Dlen As Integer
        Dim Elen As Integer
        ' ============ Recup identite porteur =========================
        '
        ' Recupere le nom du sociaitaire et l'enregistre dans un fichier annexe
        Dim aNom As String
        Dim aInfo As String
        Dim d As DateTime
        Dim aFS As FileStream
        Dim aSW As StreamWriter
        Dim aTmp As String
        Dim aCle As String
        Dim aIExtProfSign As Integer
        Dim aDN As String
        Dim aInfoSrc As FileInfo
        Dim aFSSrc As FileStream
        Dim aBin() As Byte
        Dim aBReader As BinaryReader

        ' test si version DXSML pour Trusty
        If gVersSign.StartsWith("OT_") Then
            If aCompta = 1 Then
                gHSessionErr = ModOpenTrust.VBInitSignActeOT(1, ApExtProfSign, 2, 0)
            ElseIf aCompta = 2 Then
                gHSessionErr = ModOpenTrust.VBInitSignActeOT(0, ApExtProfSign, 3, 0)
            Else
                gHSessionErr = ModOpenTrust.VBInitSignActeOT(0, ApExtProfSign, 1, 0)
            End If
            ' gHSession is set to 1 even when the init call returned an error.
            gHSession = 1
        Else
            MsgBox("Outil de signature non implémenté.")
            Return 1
        End If
        If gHSessionErr <> 0 Then
            If gVersSign.StartsWith("OT_") Then
                gJournal.InsertTexte("Erreur lors de l'ouverture de la session de signature.", System.Drawing.Color.Red)
                gJournal.Show()
                gJournal.Wait()
                Return 1
            End If
        End If

        aIExtProfSign = 0

        ' recup Dn
        aTmp = Marshal.PtrToStringAnsi(ApExtProfSign).ToUpper()
        ' The native init returns an ANSI string that this code frees with the COM task allocator,
        ' so the native side must allocate it the same way.
        Marshal.FreeCoTaskMem(ApExtProfSign)
        If aCompta = 1 Or aCompta = 2 Then
            If gVersSign.StartsWith("OT_") Then aIExtProfSign = 1
            ' For "CN=NOM PRENOM (X1234567)", aNom becomes "NOM PRENOM", because the -1 drops the
            ' space before "(", and aDN becomes "X1234567". A string with no "(" makes Substring
            ' throw.
            aNom = aTmp.Substring(aTmp.IndexOf("CN=") + 3)
            aNom = aNom.Substring(0, aNom.IndexOf("(") - 1)
            aDN = aTmp.Substring(aTmp.IndexOf("(") + 1)
            aDN = aDN.Substring(0, aDN.IndexOf(")"))
            d = Now()
            ' The timestamp is written as dd/MM/yyyy HH:mm:ss, for example "05/03/2024 à
            ' 09:07:02".
            aInfo = "Signé par : " & aNom & vbCrLf _
             & "Avec la carte dont le DN est : " & aDN & vbCrLf _
             & "En date du : " & Format(d.Day, "00") & "/" & Format(d.Month, "00") & "/" & d.Year & " à " & Format(d.Hour, "00") & ":" & Format(d.Minute, "00") & ":" & Format(d.Second, "00")
            aFS = New FileStream(aDestFile.Replace(".xml", ".txt"), FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            aSW = New StreamWriter(aFS)
            aSW.Write(aInfo)
            aSW.Close()
            aInfoSrc = New FileInfo(aSrcFile)
            aFSSrc = New FileStream(aSrcFile, FileMode.Open, FileAccess.Read)
        Else
            aDN = aTmp
            aTmp = aTmp.Substring(aTmp.IndexOf("(") + 1)
            aTmp = aTmp.Substring(0, aTmp.IndexOf(")"))
            ' The text between the first parentheses must have at least 8 characters, or
            ' Substring(7, 1) throws.
            aCle = aTmp.Substring(7, 1)
            aDN = aDN.Substring(aDN.IndexOf("(") + 1)
            aDN = aDN.Substring(0, aDN.IndexOf(")"))
            aFS = New FileStream("C:\Pelvimex\Authentic\Fichiers\" & aDestFile.Replace(".xml", ".txt"), FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
            aSW = New StreamWriter(aFS)
            aSW.Write(aDN)
            aSW.Close()
            aInfoSrc = New FileInfo("C:\Pelvimex\Authentic\Fichiers\" & aSrcFile)
            aFSSrc = New FileStream("C:\Pelvimex\Authentic\Fichiers\" & aSrcFile, FileMode.Open, FileAccess.Read)
        End If
        ' GetDNUser reads this global after the call, so it must be set before signing can fail.
        gStrDn = aDN

        ' ===============  Signature du fichier ================
        ReDim aBin(aInfoSrc.Length - 1)
        aBReader = New BinaryReader(aFSSrc, System.Text.Encoding.UTF8)
        ' ReadBytes fills the array with the raw file bytes, and the reader's encoding does not
        ' change them.
        aBin = aBReader.ReadBytes(aInfoSrc.Length)
        aBReader.Close()

        Elen = aBin.Length
        ' The data is copied into unmanaged memory for the native call and is freed at the end
        ' whether or not signing succeeded.
        ApDon = Marshal.AllocCoTaskMem(aBin.Length)
        Marshal.Copy(aBin, 0, ApDon, aBin.Length)

        Dlen = 0
        If gVersSign.StartsWith("OT_") Then
            ' The signature id is marshalled as an ANSI C string and freed right after the call.
            Dim ccIdSign As IntPtr = Marshal.StringToCoTaskMemAnsi(aIdSign)
            If aCompta = 1 Then
                gHSessionErr = ModOpenTrust.OT_SignActe(aIExtProfSign, ccIdSign, ApCert, Dlen, ApDon, Elen, "DonneesOFFICE", 0, "", "", "")
            ElseIf aCompta = 2 Then
                gHSessionErr = ModOpenTrust.OT_SignActe(0, ccIdSign, ApCert, Dlen, ApDon, Elen, "ExtraitDN", 3, "", "", "")
            Else
                gHSessionErr = ModOpenTrust.OT_SignActe(aIExtProfSign, ccIdSign, ApCert, Dlen, ApDon, Elen, "DonneesSigneesNIRef", 1, "", "", "")
            End If
            Marshal.FreeCoTaskMem(ccIdSign)
        End If

        If gHSessionErr = 0 Then
            ' OT_SignActe returns Dlen and a buffer in ApCert, and that buffer is copied and freed
            ' only on the success path.
            Dim aBinSign(Dlen - 1) As Byte
            Marshal.Copy(ApCert, aBinSign, 0, Dlen)
            Marshal.FreeCoTaskMem(ApCert)
            Dim aStr_D As FileStream
            If aCompta = 1 Or aCompta = 2 Then
                aStr_D = New FileStream(aDestFile, FileMode.Create, FileAccess.Write)
            Else
                aStr_D = New FileStream("C:\Pelvimex\Authentic\Fichiers\" & aDestFile, FileMode.Create, FileAccess.Write)
            End If
            Dim aBW_D As BinaryWriter = New BinaryWriter(aStr_D, System.Text.Encoding.UTF8)
            ' Writing a byte array adds no length prefix, so the file holds exactly the signed
            ' bytes.
            aBW_D.Write(aBinSign)
            aBW_D.Close()
        End If
        Marshal.FreeCoTaskMem(ApDon)

        Return gHSessionErr
    End Function

    ''' <summary>
    ''' Opens a session only to read the certificate string and closes it at once; an init error
    ''' returns 1. The DN, the text between the first parentheses, overwrites aDestFile.
    ''' </summary>
    Public Function GetDn(ByVal bynotaire As Integer, aDestFile As String, profileId As Integer) As Integer
        gVersSign = GetTrustyVers()
        Dim ApCert As IntPtr
        Dim aTmp As String
        Dim aCle As String
        Dim aDN As String
        Dim aFS As FileStream
        Dim aSW As StreamWriter
        ' This test checks "OT" without the underscore, which every GetTrustyVers result also
        ' matches.
        If gVersSign.StartsWith("OT") Then
            Dim aInitErr As Integer = ModOpenTrust.VBInitSignActeOT(bynotaire, ApCert, profileId, 0)
            ModOpenTrust.VBDeInitSignActeOT()
            If aInitErr <> 0 Then Return 1
        Else
            MsgBox("Outil de signature non implémenté.")
        End If

        aTmp = Marshal.PtrToStringAnsi(ApCert).ToUpper()
        Marshal.FreeCoTaskMem(ApCert)
        aDN = aTmp
        aTmp = aTmp.Substring(aTmp.IndexOf("(") + 1)
        aTmp = aTmp.Substring(0, aTmp.IndexOf(")"))
        aCle = aTmp.Substring(7, 1)
        aDN = aDN.Substring(aDN.IndexOf("(") + 1)
        aDN = aDN.Substring(0, aDN.IndexOf(")"))
        aFS = New FileStream(aDestFile, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)
        aSW = New StreamWriter(aFS)
        aSW.Write(aDN)
        aSW.Close()
        Return 0
    End Function

    ''' <summary>
    ''' Only the exact, case-sensitive "NOTAIRE" selects certificate type 1; any other role checks
    ''' type 0.
    ''' </summary>
    Public Function CheckRole(ByVal pRole As String) As Boolean
        Dim aCertType As Integer = 0
        If pRole = "NOTAIRE" Then aCertType = 1
        Return ModOpenTrust.VBCheckCertificateOT(aCertType, 1)
    End Function

    ''' <summary>
    ''' Returns 0 when no card is detected, 2 when the type-0 check with argument 3 passes, and 1
    ''' otherwise.
    ''' </summary>
    Public Function GetRole() As Integer
        If ModOpenTrust.VBTestCarte() Then
            If ModOpenTrust.VBCheckCertificateOT(0, 3) Then
                Return 2
            Else
                Return 1
            End If
        Else
            Return 0
        End If
    End Function

    Public Function GetDnToutRole(ByVal aDestFile As String) As Integer
        Dim aRole As Integer = GetRole()

        ' Role 1 calls GetDn with (1, profile 2) and role 2 with (0, profile 3), the same init
        ' arguments SigneUnFichier uses for modes 1 and 2.
        If aRole = 1 Then
            Return GetDn(1, aDestFile, 2)
        ElseIf aRole = 2 Then
            Return GetDn(0, aDestFile, 3)
        Else
            ' No card gives -1, which keeps it apart from GetDn's 0 and 1.
            Return -1
        End If
    End Function

End Module
