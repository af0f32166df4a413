' Stand-in for the smart-card signing middleware wrapper ServiceRealOT.ModOpenTrust (card reader
' and signing library), which can't be had. It holds no key and signs nothing: the card holder's
' certificate text (as "CN=NAME FIRSTNAME (DNCODE)") comes from the appSettings key PorteurCarteDN.
' With that key empty there is no card: opening a session and signing fail as with no card in the
' reader. Only the members that ModCarte calls. It grants nothing that a real card would refuse.
Imports System.Configuration
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.ServiceRealOT

    Public Module ModOpenTrust

        ''' <summary>Error code returned when no card is present.</summary>
        Public Const OT_ERR_CARTE_ABSENTE As Integer = 1

        Private sessionOuverte As Boolean = False

        Private Function CertificatPorteur() As String
            Return ConfigurationManager.AppSettings("PorteurCarteDN")
        End Function

        ''' <summary>Opens a signing session and hands back the card holder's certificate text (ANSI, CoTaskMem; the caller frees it).</summary>
        Public Function VBInitSignActeOT(ByVal byNotaire As Integer, ByRef certificat As IntPtr, ByVal profil As Integer, ByVal reserve As Integer) As Integer
            Dim texte As String = CertificatPorteur()
            If String.IsNullOrEmpty(texte) Then
                sessionOuverte = False
                certificat = IntPtr.Zero
                Return OT_ERR_CARTE_ABSENTE
            End If
            certificat = Marshal.StringToCoTaskMemAnsi(texte)
            sessionOuverte = True
            Return 0
        End Function

        Public Sub VBDeInitSignActeOT()
            sessionOuverte = False
        End Sub

        ''' <summary>
        ''' With an open session and a card, returns (CoTaskMem, freed by the caller) the data wrapped
        ''' with the label, the card holder and the date. It is no signature: this stand-in has no key.
        ''' </summary>
        Public Function OT_SignActe(ByVal profil As Integer, ByVal idSign As IntPtr, ByRef signature As IntPtr, ByRef longueurSignature As Integer, ByVal donnees As IntPtr, ByVal longueurDonnees As Integer, ByVal libelle As String, ByVal mode As Integer, ByVal param1 As String, ByVal param2 As String, ByVal param3 As String) As Integer
            If Not sessionOuverte OrElse String.IsNullOrEmpty(CertificatPorteur()) Then
                Return OT_ERR_CARTE_ABSENTE
            End If
            Dim octets(longueurDonnees - 1) As Byte
            Marshal.Copy(donnees, octets, 0, longueurDonnees)
            Dim enveloppe As New XElement("DonneesCarte",
                New XAttribute("id", Marshal.PtrToStringAnsi(idSign)),
                New XAttribute("libelle", libelle),
                New XAttribute("porteur", CertificatPorteur()),
                New XAttribute("date", DateTime.Now.ToString("s")),
                Convert.ToBase64String(octets))
            Dim resultat As Byte() = Encoding.UTF8.GetBytes(enveloppe.ToString())
            signature = Marshal.AllocCoTaskMem(resultat.Length)
            Marshal.Copy(resultat, 0, signature, resultat.Length)
            longueurSignature = resultat.Length
            Return 0
        End Function

        ''' <summary>True when a card is present.</summary>
        Public Function VBTestCarte() As Boolean
            Return Not String.IsNullOrEmpty(CertificatPorteur())
        End Function

        ''' <summary>
        ''' The stand-in knows no certificate type or profile of the card, so it confirms none.
        ''' </summary>
        Public Function VBCheckCertificateOT(ByVal typeCertificat As Integer, ByVal profil As Integer) As Boolean
            Return False
        End Function

    End Module

End Namespace
