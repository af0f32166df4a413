Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' Runs ServiceReal's jobs through its entry point (ModMain.Main), each in a fresh working folder,
''' as the accounting application starts the program. Windows paths such as C:\tmp\WebRetour.txt
''' name files of that literal name in the working folder.
''' </summary>
Public Class JobsTests
    Implements IDisposable

    Private ReadOnly dossierInitial As String = Environment.CurrentDirectory
    Private ReadOnly dossierTravail As String = Path.Combine(Path.GetTempPath(), "ServiceReal.Tests." & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dossierTravail)
        Environment.CurrentDirectory = dossierTravail
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = dossierInitial
        Directory.Delete(dossierTravail, True)
    End Sub

    ''' <summary>
    ''' Runs the program in its own application domain, with a copy of its configuration file
    ''' where the card holder setting (PorteurCarteDN) is given.
    ''' </summary>
    Private Function LancerAvecCarte(ByVal commande As String, ByVal porteur As String) As Integer
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServiceReal.exe")
        Dim config As XDocument = XDocument.Load(exe & ".config")
        config.Root.Element("appSettings").Elements("add").Single(Function(e) e.@key = "PorteurCarteDN").SetAttributeValue("value", porteur)
        Dim fichierConfig As String = Path.Combine(dossierTravail, "ServiceReal.exe.config")
        config.Save(fichierConfig)
        Dim domaine As AppDomain = AppDomain.CreateDomain("ServiceReal", Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = fichierConfig})
        Try
            Return CType(domaine.CreateInstanceAndUnwrap(GetType(Lanceur).Assembly.FullName, GetType(Lanceur).FullName), Lanceur).Lancer(commande)
        Finally
            AppDomain.Unload(domaine)
        End Try
    End Function

    Private Shared Function Retour() As String
        Return File.ReadAllText("C:\tmp\WebRetour.txt", Encoding.GetEncoding(28591))
    End Function

    <Fact>
    Public Sub GenFact_RemplitLeModeleRtf()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Facture2009.rtf"), "C:\Pelvimex\Compta\exe\Facture2009.rtf")
        File.WriteAllText("facture.xml",
            "<?xml version=""1.0"" encoding=""UTF-8""?><v20:flux xmlns:v20=""urn:flux"" xmlns:v201=""urn:flux:entete""><v201:label>F1</v201:label>" &
            "<facture-dematerialisee xmlns=""http://facture_dematerialisee.flux.teleactes.copernic.finances.gouv.fr/v2009"" type-reponse-ch=""FT"">" &
            "<libelle-ch>SPF Montargis</libelle-ch><adresse-ch commune=""MONTARGIS""/><coordonnees-bancaires-ch><iban><zone-bban>10071450000000100000123</zone-bban></iban></coordonnees-bancaires-ch>" &
            "<libelle-facture>Facture</libelle-facture><date-facture>2026-12-15</date-facture>" &
            "<coordonnees-usager><nom>DURAND</nom><type-usager>SCP</type-usager><adresse-usager commune=""ORMES""/></coordonnees-usager>" &
            "<DOSSIER><numero-dossier>2026-118</numero-dossier>" &
            "<prorogation><libelle-piece>Prorogation A</libelle-piece><ref-depot><annee>2016</annee><code>D</code><sequence>777</sequence></ref-depot>" &
            "<detail-liquidation><montant-salaires>15</montant-salaires><majoration-salaires>4.75</majoration-salaires><montant-frais-prorogation>61.20</montant-frais-prorogation></detail-liquidation></prorogation>" &
            "<prorogation><libelle-piece>Prorogation B</libelle-piece><ref-depot><annee>2017</annee><code>D</code><sequence>888</sequence></ref-depot>" &
            "<detail-liquidation><montant-salaires>15</montant-salaires><montant-frais-prorogation>30.60</montant-frais-prorogation></detail-liquidation></prorogation>" &
            "<formalite><libelle-piece>Vente</libelle-piece>" &
            "<ref-depot><code-sages>4504P01</code-sages><annee>2026</annee><code>D</code><sequence>12345</sequence></ref-depot></formalite></DOSSIER>" &
            "<virement-en-provision><numero>V0001</numero><montant-virement>1500.00</montant-virement><libelle>Provision</libelle><date>2026-12-01</date></virement-en-provision>" &
            "<montant-total-liquidation>1230.50</montant-total-liquidation><montant-total-provisions>1500</montant-total-provisions><solde>269.50</solde>" &
            "</facture-dematerialisee></v20:flux>")

        Call New Lanceur().Lancer("GENFACT|facture.xml")

        Dim rtf As String = File.ReadAllText("facture.rtf", Encoding.GetEncoding(28591))
        Assert.StartsWith("{\rtf1", rtf)
        Assert.Contains("SCP DURAND", rtf)
        ' Each prorogation row and the formalite row stand whole, each in its own table row.
        Dim lignes As List(Of String) = RegularExpressions.Regex.Matches(rtf, "\{\\trowd[^{}]*\[DEB_TAB_LIGNE1\][^{}]*\\row\}").Cast(Of RegularExpressions.Match)().Select(Function(m) m.Value).ToList()
        Assert.Equal(3, lignes.Count)
        Assert.Contains("Prorogation A \cell 2016D777\cell", lignes(0))
        Assert.Contains("Majoration salaires 4,75\par Montant frais prorogation 61,20\v [FIN_TAB_LIGNE1]", lignes(0))
        Assert.Contains("Prorogation B \cell 2017D888\cell", lignes(1))
        Assert.Contains("Salaires 15\par Montant frais prorogation 30,60\v [FIN_TAB_LIGNE1]", lignes(1))
        Assert.Contains("4504P012026D12345", lignes(2))
        Assert.Contains("V0001\cell", rtf)
        Assert.Contains("Solde : 269,50", rtf)
        Assert.DoesNotContain("[MONTANT_VIR]", rtf)

        ' An upper-case extension: the RTF goes beside the invoice, which stays as it was.
        File.Copy("facture.xml", "FACTURE2.XML")
        Call New Lanceur().Lancer("GENFACT|FACTURE2.XML")
        Assert.StartsWith("{\rtf1", File.ReadAllText("FACTURE2.rtf"))
        Assert.Equal(File.ReadAllText("facture.xml"), File.ReadAllText("FACTURE2.XML"))
    End Sub

    <Fact>
    Public Sub Authentification_EcritLeDnDeLaCarte()
        LancerAvecCarte("AUTHENTIFICATION", "CN=DUPONT JEAN (AB12CD34EF), O=NOTAIRES")

        Assert.Equal("<DN>AB12CD34EF</DN>", Retour())
    End Sub

    <Fact>
    Public Sub Authentification_SansCarte_RefuseApresLeJournal()
        ' The shipped configuration names no card holder. With no card the signing session does
        ' not open, and the job goes on once the journal window's Ok is pressed.
        Call New Lanceur().Lancer("AUTHENTIFICATION")

        Assert.Equal("ERREUR=-1" & vbCrLf & "<DN></DN>", Retour())
    End Sub

End Class

''' <summary>
''' Runs the program's entry point (ModMain.Main) with one command. A timer answers its windows as
''' the user would: it presses Ok in the journal window and closes a message box, so that a job
''' that fails ends in a failed assertion rather than a wait.
''' </summary>
Public Class Lanceur
    Inherits MarshalByRefObject

    ''' <summary>Titles of the message boxes closed while the command ran.</summary>
    Public ReadOnly Boites As New List(Of String)

    ''' <summary>Runs the command and returns the program's exit code.</summary>
    Public Function Lancer(ByVal commande As String) As Integer
        Dim clic As New Timer With {.Interval = 200}
        AddHandler clic.Tick, Sub()
                                  For Each fenetre As Form In Application.OpenForms.Cast(Of Form).ToList()
                                      Dim ok As Control() = fenetre.Controls.Find("BtOk", True)
                                      If ok.Length = 1 AndAlso ok(0).Enabled Then
                                          CType(ok(0), Button).PerformClick()
                                      ElseIf fenetre.Modal Then
                                          Boites.Add(fenetre.Text)
                                          fenetre.Close()
                                      End If
                                  Next
                              End Sub
        clic.Start()
        Try
            ' Run as the process is: ServiceReal.exe becomes the entry assembly, whose .config file
            ' Mono's web service clients read once they are loaded.
            Return AppDomain.CurrentDomain.ExecuteAssembly(GetType(ServiceReal.ComptaManager).Assembly.Location, New String() {commande})
        Finally
            clic.Stop()
        End Try
    End Function

End Class
