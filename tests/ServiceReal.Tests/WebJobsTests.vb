' Tests of the web jobs against one server whose records are shared by the whole run. Each test
' uses Job to write its request to WebAller.txt in ISO-8859-1 and run one command with Lanceur,
' then parses the reply that Retour reads back in the same encoding. DemandeVirement,
' DemandeCloture and DemandeGetRib build the request XML, and Unique gives each test fresh
' references so that records left by other tests cannot match. A test that needs an existing
' transfer or closure first creates it with Virer or a CLOTUREAFF job, then reuses the EDI
' reference from that reply. Refusals come back as an "ERREUR=" line followed by a second line
' that may be empty.
Imports System.IO
Imports System.Text
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' The web jobs, in the working folder that JobsTests prepares, against the EDI stand-in server
''' that tests/run starts on 127.0.0.1:8731 (the address of the shipped App.config). The server's
''' records are shared by the whole run, so each test names its own references and amounts.
''' </summary>
Partial Public Class JobsTests

    ''' <summary>
    ''' The office and client accounts are ones the server knows: GetIban returns CompteOffice and
    ''' GetRib returns the tail of CompteClients. CompteExterieur is an outside beneficiary account.
    ''' </summary>
    Private Const CompteOffice As String = "FR7640031000010000100075130"
    Private Const CompteClients As String = "FR7640031000010000200075146"
    Private Const CompteExterieur As String = "FR7630006000011234567890189"

    ''' <summary>Writes the request file, runs the command and returns the reply; no message box may show.</summary>
    Private Shared Function Job(ByVal commande As String, Optional ByVal aller As XElement = Nothing) As String
        ' With no request the helper writes no WebAller.txt, as for HABILITATION, GETIBAN aside.
        ' Code page 28591 matches the encoding that Retour reads.
        If aller IsNot Nothing Then File.WriteAllText("C:\tmp\WebAller.txt", aller.ToString(), Encoding.GetEncoding(28591))
        Dim lanceur As New Lanceur()
        lanceur.Lancer(commande)
        ' Any message box that the timer had to close fails the test, so every error here must
        ' come back through the reply file alone.
        Assert.Empty(lanceur.Boites)
        Return Retour()
    End Function

    Private Shared Function Unique(ByVal prefixe As String) As String
        ' Ten hex characters of a new GUID follow the prefix, for example "V" then "3f2a9c0b1d",
        ' which keeps references unique across the shared server.
        Return prefixe & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    Private Shared Function DemandeVirement(ByVal refClt As String, ByVal ParamArray destinataires As String()) As XElement
        ' The arguments alternate account and amount, so the amounts are the odd positions. For
        ' example, (CompteExterieur, "103.00", CompteClients, "3.33") gives 106.33. Invariant
        ' parsing reads '.' as the decimal point whatever the machine's culture, and this total
        ' becomes the origin amount.
        Dim total As Decimal = destinataires.Where(Function(d, i) i Mod 2 = 1).Sum(Function(m) Decimal.Parse(m, Globalization.CultureInfo.InvariantCulture))
        ' Both dates are today in dd/MM/yyyy. Pair i takes its account from index 2i and its
        ' amount from index 2i+1, and the integer division drops an odd trailing item.
        Return <f_VIREMENT>
                   <f_DTCREAT><%= Date.Today.ToString("dd/MM/yyyy") %></f_DTCREAT>
                   <f_DTEFFET><%= Date.Today.ToString("dd/MM/yyyy") %></f_DTEFFET>
                   <f_DEVISE>EUR</f_DEVISE>
                   <f_TYPE>1</f_TYPE>
                   <f_REFCLT><%= refClt %></f_REFCLT>
                   <f_CPTO><f_CPT_BBAN><%= CompteOffice %></f_CPT_BBAN><f_MNT><%= total %></f_MNT></f_CPTO>
                   <f_TAB_CPTDEST><%= From i In Enumerable.Range(0, destinataires.Length \ 2)
                                      Select <f_CPT><f_CPT_BBAN><%= destinataires(2 * i) %></f_CPT_BBAN><f_MNT><%= destinataires(2 * i + 1) %></f_MNT></f_CPT> %></f_TAB_CPTDEST>
                   <f_TAB_LIB><f_LIB><f_IDLIB>1</f_IDLIB><f_TXTLIB>Virement <%= refClt %></f_TXTLIB></f_LIB></f_TAB_LIB>
               </f_VIREMENT>
    End Function

    ''' <summary>Runs VIREMENT and returns the EDI reference of the recorded transfer.</summary>
    Private Shared Function Virer(ByVal refClt As String, ByVal montant As String) As String
        ' Virer always pays the outside account, which the server accepts, and it returns the
        ' reference the later tests look up.
        Dim avis As XElement = XElement.Parse(Job("VIREMENT|COMPTAXE400EDI83", DemandeVirement(refClt, CompteExterieur, montant)))
        Return avis.<f_AVOPVIREMENT>.<f_REFEDI>.Value
    End Function

    Private Shared Function DemandeCloture(ByVal affaire As String, ByVal montant As String) As XElement
        Return <f_CLOTURE>
                   <f_CLODTCREAT><%= Date.Today.ToString("dd/MM/yyyy") %></f_CLODTCREAT>
                   <f_CLODTEFFET><%= Date.Today.ToString("dd/MM/yyyy") %></f_CLODTEFFET>
                   <f_CLODEVISE>EUR</f_CLODEVISE>
                   <f_CLOORIGINE><f_CPTO><f_CPT_BBAN><%= CompteClients %></f_CPT_BBAN></f_CPTO><f_MNTO><%= montant %></f_MNTO></f_CLOORIGINE>
                   <f_CLOREFCLOT>
                       <f_TAB_VALIDS><f_VALIDS><f_IDVAL>12345</f_IDVAL><f_NOMVAL>DUPONT</f_NOMVAL></f_VALIDS></f_TAB_VALIDS>
                       <f_CODE><f_REFCLT><%= affaire %></f_REFCLT></f_CODE>
                       <f_AFF><f_IDAFF><%= affaire %></f_IDAFF><f_NOMAFF>Succession</f_NOMAFF></f_AFF>
                   </f_CLOREFCLOT>
                   <f_CLODESTCLOT_CPTDEST><f_CPT_BBAN><%= CompteExterieur %></f_CPT_BBAN></f_CLODESTCLOT_CPTDEST>
                   <f_CLODESTCLOT_MNTDEST><%= montant %></f_CLODESTCLOT_MNTDEST>
               </f_CLOTURE>
    End Function

    ''' <summary>
    ''' The CRPCEN and account type are sent as given; GETIBAN and GETRIB differ in the type they
    ''' pass.
    ''' </summary>
    Private Shared Function DemandeGetRib(ByVal crpcen As String, ByVal typeCompte As String) As XElement
        Return <f_GETRIB><f_MANUFACTURER>COMPTAXE</f_MANUFACTURER><f_CRPCEN><%= crpcen %></f_CRPCEN><f_accountType><%= typeCompte %></f_accountType></f_GETRIB>
    End Function

    <Fact>
    Public Sub Habilitation_EcritLesClesDeLUtilisateur()
        ' HABILITATION sends no request; its reply carries the user's CRPCEN and role, and the
        ' flow is also saved under C:\tmp.
        Dim hab As XElement = XElement.Parse(Job("HABILITATION"))

        Assert.Equal("75001", hab.<CRPCEN>.Value)
        Assert.Equal("VALIDEUR", hab.<ROLE>.Value)
        Assert.True(File.Exists("C:\tmp\fluxhabilitation.xml"))
    End Sub

    <Fact>
    Public Sub Virement_EcritLAvisOpereDuVirementEnregistre()
        Dim refClt As String = Unique("V")

        Dim avis As XElement = XElement.Parse(Job("VIREMENT|COMPTAXE400EDI83", DemandeVirement(refClt, CompteExterieur, "101.11")))

        ' An accepted transfer returns IDMSG 1500 and an EDI reference starting with "VIR". The
        ' request and the advice are each saved under C:\tmp.
        Assert.Equal("1500", avis.<f_IDMSG>.Value)
        Assert.Equal(refClt, avis.<f_AVOPVIREMENT>.<f_REFCLT>.Value)
        Assert.StartsWith("VIR", avis.<f_AVOPVIREMENT>.<f_REFEDI>.Value)
        Assert.Equal("101.11", avis.<f_AVOPVIREMENT>.<f_TAB_CPTDEST>.<f_CPT>.<f_MNT>.Value)
        Assert.Contains(refClt, File.ReadAllText("C:\tmp\fluxvirement.xml"))
        Assert.Contains(avis.<f_AVOPVIREMENT>.<f_REFEDI>.Value, File.ReadAllText("C:\tmp\WebAvopere.xml"))
    End Sub

    <Fact>
    Public Sub Virement_Refuse_EcritLeMotifEtSonComplement()
        ' This IBAN differs from CompteExterieur only in its last digit, so its check digits fail.
        ' The reply gives the code, then the reason and its complement joined by "-".
        Dim retour As String = Job("VIREMENT|COMPTAXE400EDI83", DemandeVirement(Unique("V"), "FR7630006000011234567890188", "102.22"))

        Assert.Equal("ERREUR=121" & vbCrLf & "Compte bénéficiaire invalide-IBAN FR7630006000011234567890188 : clé de contrôle invalide (attendue 06)", retour)
    End Sub

    <Fact>
    Public Sub VirementMulti_EcritLAvisOpereDesDeuxBeneficiaires()
        Dim avis As XElement = XElement.Parse(Job("VIREMENTMULTI|COMPTAXE400EDI83", DemandeVirement(Unique("M"), CompteExterieur, "103.00", CompteClients, "3.33")))

        Assert.Equal("1500", avis.<f_IDMSG>.Value)
        ' The destination amounts come back in request order, with the text exactly as sent.
        Assert.Equal({"103.00", "3.33"}, avis.<f_AVOPVIREMENT>.<f_TAB_CPTDEST>.<f_CPT>.<f_MNT>.Select(Function(m) m.Value))
    End Sub

    <Fact>
    Public Sub VirementMulti_Refuse_EcritLeCode()
        Dim demande As XElement = DemandeVirement(Unique("M"), CompteExterieur, "104.00", CompteClients, "4.44")
        ' Lowering the origin amount to 100.00 makes it differ from the 108.44 sum of the
        ' destinations (104.00 + 4.44). The job is then refused with code 125 and an empty second
        ' line.
        demande.<f_CPTO>.<f_MNT>.Value = "100.00"

        Assert.Equal("ERREUR=125" & vbCrLf, Job("VIREMENTMULTI|COMPTAXE400EDI83", demande))
    End Sub

    <Fact>
    Public Sub AvisOperer_RendLeVirementDemande()
        Dim refEdi As String = Virer(Unique("A"), "105.55")

        ' With a single destination, the origin amount equals that destination's amount, so the
        ' advice echoes 105.55.
        Dim avis As XElement = XElement.Parse(Job("AVISOPERER|COMPTAXE400EDI83", <f_DEMAVOPERE><f_DEMAVOPERE_REFVIRT><f_CODE_REFEDI><%= refEdi %></f_CODE_REFEDI></f_DEMAVOPERE_REFVIRT></f_DEMAVOPERE>))

        Assert.Equal(refEdi, avis.<f_AVOPVIREMENT>.<f_REFEDI>.Value)
        Assert.Equal("105.55", avis.<f_AVOPVIREMENT>.<f_CPTO>.<f_MNT>.Value)
        Assert.True(File.Exists("C:\tmp\WebAvopere.xml"))
    End Sub

    <Fact>
    Public Sub AvisOperer_VirementInconnu_EcritLeCode()
        ' A fresh "VIR" reference was never recorded, so the reply is code 130 with the same code
        ' repeated on the second line.
        Dim retour As String = Job("AVISOPERER|COMPTAXE400EDI83", <f_DEMAVOPERE><f_DEMAVOPERE_REFVIRT><f_CODE_REFEDI><%= Unique("VIR") %></f_CODE_REFEDI></f_DEMAVOPERE_REFVIRT></f_DEMAVOPERE>)

        Assert.Equal("ERREUR=130" & vbCrLf & "130", retour)
    End Sub

    <Fact>
    Public Sub ARAvisOperer_AccuseReceptionDuVirement()
        Dim refEdi As String = Virer(Unique("R"), "106.66")

        Dim retour As String = Job("ARAVISOPERER|COMPTAXE400EDI83", <f_ARAVOPERE><f_OKKO>OK</f_OKKO><f_ARAVOPERE_REFVIRT><f_CODE_REFEDI><%= refEdi %></f_CODE_REFEDI></f_ARAVOPERE_REFVIRT></f_ARAVOPERE>)

        ' An accepted acknowledgment leaves the reply empty. The flow sent is searched by local
        ' name, whatever its namespaces.
        Assert.Equal("", retour)
        Dim accuse As XElement = XElement.Load("C:\tmp\fluxaravoperer.xml")
        Assert.Equal(refEdi, accuse.Descendants().Single(Function(e) e.Name.LocalName = "REFVIRT").Value)
    End Sub

    <Fact>
    Public Sub ARAvisOpererClot_AccuseReceptionDeLaClotureAvecSesClesExternes()
        Dim affaire As String = Unique("C")
        ' A closure is recorded first, and its EDI reference is read from the CLOTUREAFF advice.
        Dim refEdi As String = XElement.Parse(Job("CLOTUREAFF|COMPTAXE400EDI83", DemandeCloture(affaire, "107.77"))).<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_CODE>.<f_REFEDI>.Value

        Dim retour As String = Job("ARAVISOPERERCLOT|COMPTAXE400EDI83",
            <f_ARAVOPERE><f_OKKO>OK</f_OKKO><f_ARAVOPERE_REFVIRT><f_CODE_REFEDI><%= refEdi %></f_CODE_REFEDI>
                <f_TAB_CODE_REFEXT><f_REFVIRTCODECLEEXT><f_NOMCLEEXT>DOSSIER</f_NOMCLEEXT><f_VCLEEXT><%= affaire %></f_VCLEEXT></f_REFVIRTCODECLEEXT></f_TAB_CODE_REFEXT>
            </f_ARAVOPERE_REFVIRT></f_ARAVOPERE>)

        Assert.Equal("", retour)
        Dim refClot As XElement = XElement.Load("C:\tmp\fluxaravoperer.xml").Descendants().Single(Function(e) e.Name.LocalName = "REFCLOT")
        ' REFCLOT joins the EDI reference, the external key's name and its value, for example
        ' "CLO…" then "DOSSIER" then "C" and ten hex characters.
        Assert.Equal(refEdi & "DOSSIER" & affaire, refClot.Value)
    End Sub

    <Fact>
    Public Sub Extrait_ListeLeVirementDuJour()
        ' The transfer just made debits CompteOffice today, so a one-day statement must list it.
        Dim refEdi As String = Virer(Unique("E"), "108.88")
        Dim jour As String = Date.Today.ToString("dd/MM/yyyy")

        Dim extrait As XElement = XElement.Parse(Job("EXTRAIT|COMPTAXE400EDI83",
            <f_DEMEXTRAIT><f_DTDEB><%= jour %></f_DTDEB><f_DTFIN><%= jour %></f_DTFIN><f_DEVISE>EUR</f_DEVISE><f_CPTE><f_CPT_BBAN><%= CompteOffice %></f_CPT_BBAN></f_CPTE></f_DEMEXTRAIT>))

        Assert.Equal(jour, extrait.<f_DTDEB>.Value)
        ' f_CPT_CPT is the account-number part of CompteOffice, the eleven digits before its last
        ' two.
        Assert.Equal("00001000751", extrait.<f_CPTREL>.<f_CPT_CPT>.Value)
        ' Transfers made by other tests on the same day also appear, so only the count's
        ' consistency and this test's own line are checked.
        Assert.Equal(extrait.<f_NBOPE>.Value, CStr(extrait.<f_LIGNES>.<f_EXTRAITLIGNE>.Count()))
        ' Statement amounts use a comma: 108.88 sent comes back as "108,88".
        Assert.Equal("108,88", extrait.<f_LIGNES>.<f_EXTRAITLIGNE>.Single(Function(l) l.<f_NUMECR>.Value = refEdi).<f_MNT>.Value)
        Assert.True(File.Exists("C:\tmp\DemandeExtrait.xml"))
        Assert.True(File.Exists("C:\tmp\Extrait.xml"))
    End Sub

    <Fact>
    Public Sub Extrait_CompteInconnu_EcritLeCode()
        ' No dates are sent. The outside account belongs to no office, so the reply is code 140
        ' with nothing after it.
        Dim retour As String = Job("EXTRAIT|COMPTAXE400EDI83", <f_DEMEXTRAIT><f_DEVISE>EUR</f_DEVISE><f_CPTE><f_CPT_BBAN><%= CompteExterieur %></f_CPT_BBAN></f_CPTE></f_DEMEXTRAIT>)

        Assert.Equal("ERREUR=140" & vbCrLf, retour)
    End Sub

    <Fact>
    Public Sub ClotureAff_EcritLAvisOpereDeLaCloture()
        Dim affaire As String = Unique("C")

        Dim avis As XElement = XElement.Parse(Job("CLOTUREAFF|COMPTAXE400EDI83", DemandeCloture(affaire, "109.99")))

        Assert.Equal("1500", avis.<f_IDMSG>.Value)
        Assert.Equal(affaire, avis.<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_AFF>.<f_IDAFF>.Value)
        Assert.StartsWith("CLO", avis.<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_CODE>.<f_REFEDI>.Value)
        ' The closure advice also writes the amount with a comma: 109.99 comes back as "109,99".
        Assert.Equal("109,99", avis.<f_AVOPCLOTURE>.<f_CLOORIGINE>.<f_MNTO>.Value)
        Assert.True(File.Exists("C:\tmp\ClotureAffaire.xml"))
        Assert.True(File.Exists("C:\tmp\AVOPERE.xml"))
    End Sub

    <Fact>
    Public Sub ClotureAff_DejaCloturee_EcritLeMotif()
        Dim affaire As String = Unique("C")
        ' The first closure is accepted; only the repeat, for the same case, is refused.
        Job("CLOTUREAFF|COMPTAXE400EDI83", DemandeCloture(affaire, "110.10"))

        Dim retour As String = Job("CLOTUREAFF|COMPTAXE400EDI83", DemandeCloture(affaire, "110.10"))

        Assert.Equal("ERREUR=152" & vbCrLf, retour)
    End Sub

    <Fact>
    Public Sub EtatClotureAff_RendLaCloture()
        Dim affaire As String = Unique("C")
        Dim refEdi As String = XElement.Parse(Job("CLOTUREAFF|COMPTAXE400EDI83", DemandeCloture(affaire, "111.11"))).<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_CODE>.<f_REFEDI>.Value

        ' The state is asked by EDI reference, and the reply gives back both that reference and
        ' the case id.
        Dim avis As XElement = XElement.Parse(Job("ETATCLOTUREAFF|COMPTAXE400EDI83", <f_DEMAVOPERE><f_DEMETATCLOT_REFCLOT><f_CODE><f_REFEDI><%= refEdi %></f_REFEDI></f_CODE></f_DEMETATCLOT_REFCLOT></f_DEMAVOPERE>))

        Assert.Equal(refEdi, avis.<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_CODE>.<f_REFEDI>.Value)
        Assert.Equal(affaire, avis.<f_AVOPCLOTURE>.<f_CLOREFCLOT>.<f_AFF>.<f_IDAFF>.Value)
        Assert.True(File.Exists("C:\tmp\EtatClotureAffaire.xml"))
    End Sub

    <Fact>
    Public Sub EtatClotureAff_ClotureInconnue_EcritLeMotif()
        ' A fresh "CLO" reference matches no recorded closure.
        Dim retour As String = Job("ETATCLOTUREAFF|COMPTAXE400EDI83", <f_DEMAVOPERE><f_DEMETATCLOT_REFCLOT><f_CODE><f_REFEDI><%= Unique("CLO") %></f_REFEDI></f_CODE></f_DEMETATCLOT_REFCLOT></f_DEMAVOPERE>)

        Assert.Equal("ERREUR=160" & vbCrLf, retour)
    End Sub

    <Fact>
    Public Sub ControleIban_EcritLaReponseEtRendOk()
        File.WriteAllText("C:\tmp\WebAller.txt", <f_VERIFIBAN><f_CPTE><f_CPT_BBAN><%= CompteExterieur %></f_CPT_BBAN><f_CPT_CodeBic>AGRIFRPPXXX</f_CPT_CodeBic></f_CPTE></f_VERIFIBAN>.ToString())

        Assert.Equal(1, New Lanceur().Lancer("CONTROLEIBAN|COMPTAXE400EDI83"))
        Dim msg As XElement = XElement.Parse(Retour())
        Assert.Equal("0", msg.<INFOMSG>.<IDMSG>.Value)
        Assert.Equal("IBAN valide", msg.<INFOMSG>.<LIBMSG>.Value)
    End Sub

    <Fact>
    Public Sub ControleIban_IbanInvalide_EcritLeCodeEtRendKo()
        ' Wrong check digits: the service refuses with a fault.
        File.WriteAllText("C:\tmp\WebAller.txt", <f_VERIFIBAN><f_CPTE><f_CPT_BBAN>FR7630006000011234567890188</f_CPT_BBAN><f_CPT_Titulaire>DURAND</f_CPT_Titulaire></f_CPTE></f_VERIFIBAN>.ToString())

        Assert.Equal(-1, New Lanceur().Lancer("CONTROLEIBAN|COMPTAXE400EDI83"))
        Assert.Equal("ERREUR=171" & vbCrLf, Retour())
    End Sub

    <Fact>
    Public Sub GetIban_EcritLesComptesDeLOffice()
        ' The IBAN directory inverts the office and client types: the office's account is asked as "client".
        Dim offices As XElement = XElement.Parse(Job("GETIBAN", DemandeGetRib("75001", "client")))

        Dim compte As XElement = offices.<f_OFFICE>.Single().<f_account>.<f_CDCAccount>.Single()
        Assert.Equal("FR76 4003 1000 0100 0010 0075 130", compte.<f_accountIbanDecomposition>.Value)
        Assert.True(File.Exists("C:\tmp\WebIban.xml"))
        Assert.True(File.Exists("C:\tmp\WebRetourIban.xml"))
    End Sub

    <Fact>
    Public Sub GetIban_OfficeInconnu_EcritLeCodeEtLeLibelle()
        Assert.Equal("ERREUR=102" & vbCrLf & "Aucun office ne correspond aux critères", Job("GETIBAN", DemandeGetRib("99999", "office")))
    End Sub

    <Fact>
    Public Sub GetRib_EcritLeCompteDesClients()
        ' The "DCN" type returns the client account: "00002000751" and key "46" are the account
        ' number and the last two digits of CompteClients.
        Dim offices As XElement = XElement.Parse(Job("GETRIB", DemandeGetRib("75001", "DCN")))

        Dim compte As XElement = offices.<f_OFFICE>.Single().<f_account>.<f_CDCAccount>.Single()
        Assert.Equal("00002000751", compte.<f_accountNumber>.Value)
        Assert.Equal("46", compte.<f_ribKey>.Value)
        Assert.True(File.Exists("C:\tmp\WebRib.xml"))
    End Sub

    <Fact>
    Public Sub GetRib_OfficeInconnu_EcritLeCodeEtLeLibelle()
        Assert.Equal("ERREUR=102" & vbCrLf & "Aucun office ne correspond aux critères", Job("GETRIB", DemandeGetRib("99999", "DCN")))
    End Sub

    <Fact>
    Public Sub GetCodeCsn_EcritLesCodesEtLesNotairesDeLaPeriode()
        ' The reply gives the codes at the start and end of the period and the notaries' codes in
        ' order.
        Dim codes As XElement = XElement.Parse(Job("GETCODECSN", <f_DemOfficeCode><f_codeCrpcen>75001</f_codeCrpcen><f_dateDebut>01/01/2015</f_dateDebut><f_dateFin>01/01/2021</f_dateFin></f_DemOfficeCode>))

        Assert.Equal("N75001A", codes.<f_codeStonLorrozaDebut>.Value)
        Assert.Equal("N75001B", codes.<f_codeStonLorrozaFin>.Value)
        Assert.Equal({"N7500101", "N7500102", "N7500103"}, codes.<f_notairescsn>.<f_notairecsn>.<f_codeLorroza>.Select(Function(c) c.Value))
        Assert.True(File.Exists("C:\tmp\GetCodeLORROZA.xml"))
        Assert.True(File.Exists("C:\tmp\CodesOffice.xml"))
    End Sub

    <Fact>
    Public Sub GetCodeCsn_OfficeInconnu_EcritLeCode()
        Assert.Equal("ERREUR=200" & vbCrLf, Job("GETCODECSN", <f_DemOfficeCode><f_codeCrpcen>99999</f_codeCrpcen><f_dateDebut>01/01/2020</f_dateDebut><f_dateFin>01/01/2021</f_dateFin></f_DemOfficeCode>))
    End Sub

    <Fact>
    Public Sub GetOfficeInfo_EcritLOfficeEtSesNotaires()
        ' The office is asked by its code, and the reply gives its CRPCEN and its notaries in
        ' order.
        Dim info As XElement = XElement.Parse(Job("GETOFFICEINFO", <f_DemOfficeInfo><f_Office>N75001B</f_Office></f_DemOfficeInfo>))

        Assert.Equal("75001", info.<f_codeCrpcen>.Value)
        Assert.Equal({"DUPONT", "LEFEVRE"}, info.<f_notaires>.<f_NotaireInfo>.<f_nom>.Select(Function(n) n.Value))
        Assert.True(File.Exists("C:\tmp\OfficeInfo.xml"))
    End Sub

    <Fact>
    Public Sub GetOfficeInfo_OfficeInconnu_EcritLeCode()
        Assert.Equal("ERREUR=200" & vbCrLf, Job("GETOFFICEINFO", <f_DemOfficeInfo><f_Office>N99999Z</f_Office></f_DemOfficeInfo>))
    End Sub

End Class
