using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using Xunit;

namespace PmsEdiCdc.Tests
{
    /// <summary>
    /// The EDI jobs of PmsEdiCdc, started as the accounting package starts them:
    /// mono PmsEdiCdc.exe "CODE+IdVersionClient" exchange.txt, in a fresh working folder, with the
    /// PmsEdiCdc.ini of the build (every URL at the stand-in server that tests/run starts on
    /// 127.0.0.1:8731). One version of the old (8.4 to 10.0) and one of the new (11.0 to 12.0) types
    /// for each job. Each test uses its own references, so the order does not matter.
    /// </summary>
    public class EdiJobsTests : IDisposable
    {
        const string OfficeAccount = "40031000010000100075130";   // FR76 40031 00001 00001000751 30, 75001 office
        const string ClientAccount = "40031000010000200075146";   // FR76 40031 00001 00002000751 46, 75001 clients
        const string Outside = "30006000011234567890189";         // FR76 30006 00001 12345678901 89

        static readonly Random random = new Random();
        static readonly Encoding ansi = Encoding.GetEncoding(1252);

        // The program logs each job to <working folder>\CODE.log, a file beside the working folder: both stand in one temporary folder.
        readonly string root = Path.Combine(Path.GetTempPath(), "PmsEdiCdc.EdiJobs." + Guid.NewGuid().ToString("N"));
        readonly string folder;

        public EdiJobsTests() { folder = Directory.CreateDirectory(Path.Combine(root, "work")).FullName; }

        public void Dispose() { Directory.Delete(root, true); }

        /// <summary>The program of the build, 002_PmsEdiCdc/bin/(configuration)/net48, beside which the build puts the ini.</summary>
        static string Program()
        {
            string bin = AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/');
            string config = Path.GetFileName(Path.GetDirectoryName(bin));
            return Path.GetFullPath(Path.Combine(bin, "../../../../..", "002_PmsEdiCdc", "bin", config, "net48", "PmsEdiCdc.exe"));
        }

        /// <summary>Writes the exchange file, runs the job on it and gives the file's path.</summary>
        string Run(string command, string name, string exchange)
        {
            string file = Path.Combine(folder, name + ".txt");
            if (exchange != null) File.WriteAllText(file, exchange.Replace("\n", "\r\n"), ansi);
            ProgramRuns.Start(Program(), folder, command, file);
            return file;
        }

        static string Ini(string file, string section, string key) { return CGlobal.ReadIni(section, key, null, file); }

        static string Unique() { lock (random) return random.Next(1000000, 9999999).ToString(); }

        static string Transfer(string uniqueId, string type, string dest)
        {
            string today = DateTime.Today.ToString("dd/MM/yyyy");
            return "[VIREMENT]\nDTCREA=" + today + "\nDTEFFET=" + today + "\nDEVISE=EUR\nTYPE=" + type + "\nIDCLT=42\nNOMCLT=MARTIN Sophie\n"
                + "UNIQUEID=" + uniqueId + "\nIDAFF=AFF" + uniqueId + "\nNOMAFF=Vente MARTIN\nTXTLIB=Vente MARTIN / DURAND\nIDLIB=1\n\n"
                + Account("ORIGINE", OfficeAccount, "Office notarial du Louvre") + dest;
        }

        static string Account(string section, string bban, string holder)
        {
            return "[" + section + "]\nBBAN=" + bban + "\nCBQ=" + bban.Substring(0, 5) + "\nCGU=" + bban.Substring(5, 5) + "\nCPT=" + bban.Substring(10, 11)
                + "\nCLERIB=" + bban.Substring(21) + "\nCPY=FR\nCTR=76\nTitulaire=" + holder + "\nNom=" + holder + "\n";
        }

        static string Dest(string section, string bban, string holder, string amount)
        {
            return Account(section, bban, holder) + "CodeBic=AGRIFRPPXXX\nMNTDEST=" + amount + "\n\n";
        }

        static string Closing(string uniqueId)
        {
            string today = DateTime.Today.ToString("dd/MM/yyyy");
            return "[CLOTURE]\nDTCREA=" + today + "\nDTEFFET=" + today + "\nDEVISE=EUR\nIDAFF=CLO" + uniqueId + "\nNOMAFF=Vente PETIT\n"
                + "IDCLT=44\nNOMCLT=PETIT Anne\nUNIQUEID=" + uniqueId + "\n\n"
                + Account("ORIGINE", ClientAccount, "Office notarial du Louvre - clients") + "\n" + Account("DEST", Outside, "PETIT Anne");
        }

        /// <summary>The transfer was taken and acknowledged: [AO] of the answer, the AO file and the acknowledgement sent back.</summary>
        static string AssertAccepted(string file, string uniqueId)
        {
            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("AO", Ini(file, "MSG", "TYPEMSG"));
            Assert.Equal("OK", Ini(file, "AO", "ETAT"));
            Assert.Equal("000042" + uniqueId, Ini(file, "AO", "REFCLT"));
            string refedi = Ini(file, "AO", "REFEDI");
            Assert.StartsWith("VIR", refedi);
            Assert.Equal(refedi, Ini(file, "AO", "CPLMSG"));
            string stem = file.Substring(0, file.Length - 4);
            Assert.Contains(refedi, File.ReadAllText(stem + "-AO.xml"));
            string arv = File.ReadAllText(stem + "-ARV.xml");
            Assert.Contains("<TYPEMSG>ARV</TYPEMSG>", arv);
            Assert.Contains("<REFEDI>" + refedi + "</REFEDI>", arv);
            return refedi;
        }

        [Theory]
        [InlineData("TEST1.10")]   // 8.4, the default branch
        [InlineData("TEST1.55")]   // 11.5
        public void Hab_WritesTheUsersRights(string version)
        {
            string file = Run("HAB+" + version, "hab", "");

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("HAB", Ini(file, "MSG", "TYPEMSG"));
            Assert.Equal("75001", Ini(file, "HAB", "CRPCEN"));
            Assert.Equal("DUPONT", Ini(file, "HAB", "NOMVAL"));
            Assert.Contains("<TYPEDEM>HAB</TYPEDEM>", File.ReadAllText(Path.Combine(folder, "hab.xml")));
        }

        [Theory]
        [InlineData("TEST1.20")]   // 8.5
        [InlineData("TEST12.0")]   // 12.0
        public void Vrt_SendsTheTransferAndAcknowledgesTheNotice(string version)
        {
            string id = Unique();
            string file = Run("VRT+" + version, "vrt", Transfer(id, "1", Dest("DEST", Outside, "DURAND Paul", "12,34")));

            AssertAccepted(file, id);
            Assert.Equal("AFF" + id, Ini(file, "AO", "IDAFF"));
            Assert.Contains("<MNTDEST>12.34</MNTDEST>", File.ReadAllText(Path.Combine(folder, "vrt.xml")));
        }

        [Theory]
        [InlineData("TEST1.30")]   // 9.0
        [InlineData("TEST1.50")]   // 11.0
        public void Vrt_LongLabel_CutsEachOfItsThreeLinesTo35Characters(string version)
        {
            string label = string.Concat(Enumerable.Range(0, 12).Select(n => "Ligne " + n.ToString("000") + " "));
            string file = Run("VRT+" + version, "vrt", Transfer(Unique(), "1", Dest("DEST", Outside, "DURAND Paul", "12,34")).Replace("Vente MARTIN / DURAND", label));

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal(new[] { label.Substring(0, 35), label.Substring(35, 35), label.Substring(70, 35) },
                XElement.Load(Path.Combine(folder, "vrt.xml")).Descendants().Where(e => e.Name.LocalName == "TXTLIB").Select(e => e.Value));
        }

        [Theory]
        [InlineData("TEST1.30", "CODEBIC")]    // 9.0: the first beneficiary's BIC
        [InlineData("TEST1.50", "CODEBIC2")]   // 11.0: one BIC per beneficiary
        public void VrtMulti_SendsOneTransferToSeveralBeneficiaries(string version, string bicKey)
        {
            string id = Unique();
            string file = Run("VRTMULTI+" + version, "multi", Transfer(id, "2", "").Replace("IDLIB=1\n", "IDLIB=1\nNDEST=2\n")
                + Dest("DEST1", Outside, "DURAND Paul", "20,00") + Dest("DEST2", ClientAccount, "Office notarial du Louvre - clients", "30,50"));

            AssertAccepted(file, id);
            Assert.Equal("AGRIFRPPXXX", Ini(file, "AO", bicKey));
            string sent = File.ReadAllText(Path.Combine(folder, "multi.xml"));
            Assert.Contains("<MNTO>50.50</MNTO>", sent);
        }

        [Theory]
        [InlineData("TEST1.40")]   // 10.0
        [InlineData("TEST1.55")]   // 11.5
        public void Ao_AsksTheNoticeOfAnEarlierTransfer(string version)
        {
            string id = Unique();
            string refedi = AssertAccepted(Run("VRT+" + version, "vrt", Transfer(id, "1", Dest("DEST", Outside, "DURAND Paul", "15,00"))
                + "[REFEXT1]\nNOMCLEEXT=DOSSIER\nVCLEEXT=D42\n\n[REFEXT2]\nNOMCLEEXT=LOT\nVCLEEXT=7\n"), id);

            string file = Run("AO+" + version, "ao", "[VIREMENT]\nIDCLT=42\nUNIQUEID=" + id + "\n");

            Assert.Equal(refedi, AssertAccepted(file, id));
            Assert.Equal("D42", Ini(file, "AO", "REFEXT1_VCLEEXT"));
            Assert.Equal("LOT", Ini(file, "AO", "REFEXT2_NOMCLEEXT"));
            Assert.Contains("<TYPEDEM>AO</TYPEDEM>", File.ReadAllText(Path.Combine(folder, "ao-AODEM.xml")));
        }

        [Theory]
        [InlineData("TEST1.10")]   // 8.4
        [InlineData("TEST12.0")]   // 12.0
        public void Extrait_WritesTheStatementLines(string version)
        {
            string id = Unique();
            string refedi = AssertAccepted(Run("VRT+" + version, "vrt",
                Transfer(id, "1", Dest("DEST", ClientAccount, "Office notarial du Louvre - clients", "7,77"))), id);
            string today = DateTime.Today.ToString("dd/MM/yyyy");

            string file = Run("EXTRAIT+" + version, "extrait", Account("DEM", ClientAccount, "Office notarial du Louvre - clients")
                + "DTDEB=" + today + "\nDTFIN=" + today + "\nDEVISE=EUR\n");

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("00002000751", Ini(file, "EXTRAIT", "CPT"));
            int count = int.Parse(Ini(file, "EXTRAIT", "NBOPE"));
            string line = Enumerable.Range(1, count).Select(i => "LIGNE" + i).Single(s => Ini(file, s, "NUMECR") == refedi);
            Assert.Equal("C", Ini(file, line, "SENS"));
            Assert.Equal("7,77", Ini(file, line, "MNT"));
            Assert.True(File.Exists(Path.Combine(folder, "extrait-DEM.xml")));
        }

        [Theory]
        [InlineData("TEST1.30")]   // 9.0
        [InlineData("TEST1.55")]   // 11.5
        public void Cloture_ClosesTheAffaire(string version)
        {
            string id = Unique();
            string file = Run("CLOTURE+" + version, "cloture", Closing(id));

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("OK", Ini(file, "AO", "ETAT"));
            Assert.Equal("CLO" + id, Ini(file, "AO", "IDAFF"));
            Assert.StartsWith("CLO", Ini(file, "AO", "REFEDI"));
            Assert.Contains("<NOMCLEMSG>RefClot</NOMCLEMSG>", File.ReadAllText(Path.Combine(folder, "cloture-ARV.xml")));
        }

        [Theory]
        [InlineData("TEST1.40")]   // 10.0
        [InlineData("TEST12.0")]   // 12.0
        public void EtatCloture_GivesTheStateOfAClosing(string version)
        {
            string id = Unique();
            string refedi = Ini(Run("CLOTURE+" + version, "cloture", Closing(id)), "AO", "REFEDI");

            string file = Run("ETATCLOTURE+" + version, "etat", Closing(id));

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("OK", Ini(file, "AO", "ETAT"));
            Assert.Equal(refedi, Ini(file, "AO", "REFEDI"));
            Assert.Contains("<TYPEDEM>EC</TYPEDEM>", File.ReadAllText(Path.Combine(folder, "etat-AODEM.xml")));
        }

        [Fact]
        public void VerifIban_WritesTheBanksAnswer()
        {
            string file = Run("VERIFIBAN+TEST1.55", "verif", "[DEM]\nIBAN=FR76" + Outside + "\nBIC=\nTITULAIRE=DURAND Paul\n");

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("RET", Ini(file, "MSG", "TYPEMSG"));
            Assert.Equal("0", Ini(file, "MSG", "IDMSG"));
        }

        [Fact]
        public void VerifIban_Refused_WritesTheFaultAsError()
        {
            // Wrong check digits: the service refuses with a fault, whose detail the program writes.
            string file = Run("VERIFIBAN+TEST12.0", "verif", "[DEM]\nIBAN=FR7630006000011234567890188\nBIC=\nTITULAIRE=DURAND Paul\n");

            Assert.Equal("ERR", Ini(file, "EXE", "EXERESULT"));
            Assert.Contains("ERR171IBAN invalide", Ini(file, "EXE", "EXEERR"));
            Assert.Equal("System.Web.Services.Protocols.SoapException", Ini(file, "EXE", "ERRCLASS"));
        }

        [Fact]
        public void Vrt_Refused_WritesTheBanksMessage()
        {
            string id = Unique();
            string file = Run("VRT+TEST1.10", "vrt", Transfer(id, "1", Dest("DEST", Outside, "DURAND Paul", "10,00").Replace("89\n", "88\n")));

            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            Assert.Equal("ERR", Ini(file, "MSG", "TYPEMSG"));
            Assert.Equal("121", Ini(file, "MSG", "IDMSG"));
            Assert.Equal("Compte bénéficiaire invalide", Ini(file, "MSG", "LIBMSG"));
            Assert.False(File.Exists(Path.Combine(folder, "vrt-AO.xml")));
        }
    }
}
