' Tests of the document jobs, each run through Lanceur in the fresh working folder that JobsTests
' sets up. Each test writes its input under a literal Windows-style file name and runs one
' pipe-separated command. It then checks the reply file, the files written and, where given, the
' exit code or the titles of message boxes that Lanceur had to close.
Imports System.IO
Imports System.Xml.Linq
Imports Xunit

''' <summary>
''' The document jobs (tele-acte sending, file signing, invoice viewer), in the working folder that
''' JobsTests prepares, with the command lines that the accounting parts start.
''' </summary>
Partial Public Class JobsTests

    <Fact>
    Public Sub TableauDeBord_DeposeLeMessageEtEcritSonNumero()
        File.WriteAllText("C:\tmp\WebAller.txt", "<tableau-bord><office>4504</office></tableau-bord>")

        Call New Lanceur().Lancer("TABLEAUDEBORD|pms#JCA-WIN/EDI#V1.31|4504")

        ' The reply holds the message number, which also names the message's folder under
        ' C:\tmp\Teleacte.
        Assert.Equal("000001", Retour())
        Dim dossier As String = Path.Combine("C:\tmp\Teleacte", "000001")
        Dim message As XElement = XElement.Parse(File.ReadAllText(Path.Combine(dossier, "message.xml")))
        Assert.Equal("FICEN_TB_V2_REQ", message.Element("messageType").Value)
        Assert.Equal("pms#JCA-WIN/EDI#V1.31", message.Element("manufacturerId").Value)
        ' The message id starts with "not_" and the office number from the command's third field.
        Assert.StartsWith("not_4504_", message.Element("messageId").Value)
        Assert.Equal("<tableau-bord><office>4504</office></tableau-bord>", File.ReadAllText(Path.Combine(dossier, "tableau-bord.txt")))
    End Sub

    <Fact>
    Public Sub Dap_EnDemo_NEnvoieAucunMessage()
        File.WriteAllText("C:\tmp\WebAller.txt", "<dap/>")

        Call New Lanceur().Lancer("DAP|DEMO|4504")

        ' With DEMO as the second field, the reply id gets a "DEMO_" prefix and no Teleacte folder
        ' is created.
        Assert.StartsWith("DEMO_not_4504_", Retour())
        Assert.False(Directory.Exists("C:\tmp\Teleacte"))
    End Sub

    <Fact>
    Public Sub SigneFichierCompta_AvecCarte_EcritLeFichierSigneEtSonEtat()
        File.WriteAllText("C:\compta\dap.xml", "<dap><office>4504</office></dap>")

        ' Signing needs a card holder in the configuration. The DN written to the .txt file is the
        ' text in parentheses of the CN.
        Dim statut As Integer = LancerAvecCarte("SIGNEFICHIERCOMPTA|4504|C:\compta\dap.xml|FRANCE|ORMES|45140", "CN=DUPONT JEAN (AB12CD34EF), O=NOTAIRES")

        Assert.Equal(0, statut)
        Assert.True(File.Exists("C:\compta\S_dap.xml"))
        Assert.StartsWith("Signé par : DUPONT JEAN" & vbCrLf & "Avec la carte dont le DN est : AB12CD34EF", File.ReadAllText("C:\compta\S_dap.txt"))
    End Sub

    <Fact>
    Public Sub SigneFichierCompta_SansCarte_RefuseApresLeJournal()
        File.WriteAllText("C:\compta\dap.xml", "<dap><office>4504</office></dap>")

        ' The shipped configuration names no card holder, so the job exits with 1 once Lanceur's
        ' timer has answered the journal window.
        Dim statut As Integer = New Lanceur().Lancer("SIGNEFICHIERCOMPTA|4504|C:\compta\dap.xml|FRANCE|ORMES|45140")

        Assert.Equal(1, statut)
        Assert.False(File.Exists("C:\compta\S_dap.xml"))
        Assert.False(File.Exists("C:\compta\S_dap.txt"))
    End Sub

    <Fact>
    Public Sub GenOpenFact_OuvreLaFactureDansLeTraitementDeTexte()
        Dim sortie As String = AppDomain.CurrentDomain.BaseDirectory
        ' The job reads the RTF template from C:\Pelvimex\Compta\exe and starts the winword.exe
        ' found in the working folder.
        File.Copy(Path.Combine(sortie, "Facture2009.rtf"), "C:\Pelvimex\Compta\exe\Facture2009.rtf")
        File.Copy(Path.Combine(sortie, "facture.xml"), "facture.xml")
        File.Copy(Path.Combine(sortie, "winword.exe"), "winword.exe")
        Dim lanceur As New Lanceur()

        lanceur.Lancer("GENOPENFACT|facture.xml")

        ' An empty list means no error box was shown while the word processor was started.
        Assert.Empty(lanceur.Boites)
        Assert.StartsWith("{\rtf1", File.ReadAllText("facture.rtf"))
        ' The word processor runs on its own: it is left the time to open the invoice before the
        ' working folder is removed.
        Threading.Thread.Sleep(2000)
    End Sub

End Class
