/*
 * Runs the directory, card, simulation and Planète jobs, each test in its own folder. A "prog"
 * subfolder holds the program, its dependencies and the shipped settings, and a "work" subfolder
 * holds the exchange files. Settings a test writes with WriteIni into Ini therefore never reach
 * other tests. Exchange writes an INI-style request, Run or RunWithOperator runs the copied
 * program on it, and Value reads the answer back from the same exchange file. Run ignores the exit
 * code, so every check rests on what the job wrote.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml.Linq;
using Xunit;

namespace PmsEdiCdc.Tests
{
    /// <summary>
    /// The IBAN directory, card, simulation and Planète jobs of PmsEdiCdc, each in a fresh folder
    /// holding a copy of the program, the shipped PmsEdiCdc.ini beside it (Application.StartupPath +
    /// "\PmsEdiCdc.ini": under Mono, the file of that literal name beside the program's folder) and
    /// the working folder. The web jobs are started as the accounting package starts them (mono
    /// PmsEdiCdc.exe "CODE+IdVersionClient" exchange.txt) against the stand-in server that tests/run
    /// starts on 127.0.0.1:8731; the jobs that open a window run Main in this process, where a timer
    /// does the operator's part.
    /// </summary>
    public class OtherWebJobsTests : IDisposable
    {
        static readonly Encoding ansi = Encoding.GetEncoding(1252);

        /// <summary>
        /// A new GUID per instance gives each test its own tree, deleted as a whole by Dispose.
        /// </summary>
        readonly string folder = Path.Combine(Path.GetTempPath(), "PmsEdiCdc.OtherWebJobs." + Guid.NewGuid().ToString("N"));
        readonly string program, work;

        public OtherWebJobsTests()
        {
            program = Path.Combine(folder, "prog");
            work = Path.Combine(folder, "work");
            Directory.CreateDirectory(program);
            Directory.CreateDirectory(work);
            // Every file of the output folder except the xunit files and the test assembly is
            // copied, so the program runs from its own folder with its dependencies beside it.
            foreach (string f in Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory))
                if (!Path.GetFileName(f).StartsWith("xunit") && !Path.GetFileName(f).StartsWith("PmsEdiCdc.Tests"))
                    File.Copy(f, Path.Combine(program, Path.GetFileName(f)));
            // The copy needs no overwrite, since the folder was just created.
            File.Copy(Path.Combine(Repository(), "002_PmsEdiCdc", "PmsEdiCdc.ini"), Ini);
        }

        public void Dispose() { Directory.Delete(folder, true); }

        /// <summary>
        /// Five levels up from the output folder is the repository root, used for the shipped
        /// settings and for the ServiceReal build.
        /// </summary>
        static string Repository() { return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../..")); }

        /// <summary>
        /// The literal backslash makes this the file name the program itself builds beside its
        /// folder.
        /// </summary>
        string Ini { get { return program + "\\PmsEdiCdc.ini"; } }

        static string Value(string file, string section, string key) { return CGlobal.ReadIni(section, key, null, file); }

        string Exchange(string name, string text)
        {
            string file = Path.Combine(work, name + ".txt");
            // Lines become CRLF and text is written as code page 1252, matching the requests the
            // program reads.
            File.WriteAllText(file, text.Replace("\n", "\r\n"), ansi);
            return file;
        }

        /// <summary>Runs the program on the exchange file, from the working folder.</summary>
        void Run(string command, string file) { ProgramRuns.Start(Path.Combine(program, "PmsEdiCdc.exe"), work, command, file); }

        /// <summary>Runs Main in this process, where the operator acts on its windows; gives the titles of the message boxes closed.</summary>
        List<string> RunWithOperator(string command, string file, Func<Form, bool> actor) { return ProgramRuns.InProcess(Path.Combine(program, "PmsEdiCdc.exe"), work, command, file, actor); }

        [Fact]
        public void RmnIban_WritesTheOfficesAndTheirAccounts()
        {
            // The directory swaps the office and client account types: the program asks for the
            // other type and swaps the answer back.
            string file = Exchange("rmn", "[DEM]\nmanufacturer=pms\ncrpcen=75001\naccountType=office\n");

            Run("RMNIBAN+TEST1.55", file);

            Assert.Equal("OK", Value(file, "EXE", "EXERESULT"));
            Assert.Equal("1", Value(file, "OFFICE", "COUNT"));
            Assert.Equal("75001", Value(file, "OFFICE1", "CRPCEN"));
            Assert.Equal("PARIS", Value(file, "OFFICE1", "LOCALITY"));
            Assert.Equal("1", Value(file, "OFFICE1", "COUNT"));
            Assert.Equal("OFFICE", Value(file, "ACCOUNT1_1", "ACCOUNTTYPE"));
            Assert.Equal("Compte office", Value(file, "ACCOUNT1_1", "ACCOUNTLABEL"));
            Assert.Equal("00001000751", Value(file, "ACCOUNT1_1", "ACCOUNTNUMBER"));
            Assert.Equal("FR76 4003 1000 0100 0010 0075 130", Value(file, "ACCOUNT1_1", "ACCOUNTIBANDECOMPOSITION"));
            Assert.Equal("CDCGFRPPXXX", Value(file, "ACCOUNT1_1", "ACCOUNTIBANBIC"));
        }

        [Fact]
        public void RmnIban_Refused_WritesTheDirectorysMessage()
        {
            string file = Exchange("rmn", "[DEM]\nmanufacturer=pms\ncrpcen=99999\n");

            // A different version suffix and no accountType: the request is refused and nothing is
            // listed.
            Run("RMNIBAN+TEST12.0", file);

            // A refusal fills a [MSG] section with the type, number and text that the directory
            // returned.
            Assert.Equal("ERR", Value(file, "MSG", "TYPEMSG"));
            Assert.Equal("102", Value(file, "MSG", "IDMSG"));
            Assert.Equal("Aucun office ne correspond aux critères", Value(file, "MSG", "LIBMSG"));
            // No OFFICE section at all may be written when the answer is a refusal.
            Assert.DoesNotContain("[OFFICE", File.ReadAllText(file));
        }

        [Fact]
        public void Authenticate_WritesTheDnOfTheCard()
        {
            // The name is placed in the copied settings before the run. The job must copy it
            // unchanged into the exchange file's [AUTHENTICATE] section.
            CGlobal.WriteIni("MANGUSTA", "DN", "CN=Pierre DUPONT,OU=75001,O=Notaires", Ini);
            string file = Exchange("auth", "[AUTHENTICATE]\nCRPCEN=75001\n");

            Run("AUTHENTICATE+TEST1.55", file);

            Assert.Equal("OK", Value(file, "EXE", "EXERESULT"));
            Assert.Equal("CN=Pierre DUPONT,OU=75001,O=Notaires", Value(file, "AUTHENTICATE", "DN"));
        }

        [Fact]
        public void Demo_WritesTheAnswerTheOperatorPicks()
        {
            string file = Exchange("rmn", "[DEM]\ncrpcen=06039\n");
            bool picked = false;

            // "DEMO" in place of a version makes the program open frDEMO instead of calling the
            // server. The actor answers false for any other form, leaving it alone.
            List<string> boxes = RunWithOperator("RMNIBAN+DEMO", file, f =>
            {
                if (!(f is frDEMO)) return false;
                ((RadioButton)f.Controls.Find("radioButton13", true).Single()).Checked = true;   // "OK"
                ((Button)f.Controls.Find("button1", true).Single()).PerformClick();               // "Continuer"
                // The flag proves the demo form actually appeared; without it, a run that never
                // showed the form would pass the other checks.
                picked = true;
                return true;
            });

            Assert.Empty(boxes);
            Assert.True(picked);
            Assert.Equal("OK", Value(file, "EXE", "EXERESULT"));
            // The chosen answer lists two offices, so the simulated answer fills the file like a
            // real directory answer.
            Assert.Equal("2", Value(file, "OFFICE", "COUNT"));
            Assert.Equal("06039", Value(file, "OFFICE1", "CRPCEN"));
            Assert.Equal("FR7640031000010000000005177", Value(file, "ACCOUNT1_1", "ACCOUNTIBANDECOMPOSITION"));
        }

        [Fact]
        public void PlaneteSend_DeliversTheFileToThePlatform()
        {
            CGlobal.WriteIni("PLANETE", "OUTBOX", "envois", Ini);
            File.WriteAllText(Path.Combine(work, "tdb.xml"), "<tableau-bord><office>75001</office></tableau-bord>");
            string file = Exchange("send", "[DEM]\nSOURCE=tdb.xml\nFLOWID=FICEN_TB_V2_REQ\nUNIQUEID=TDB2026\nID=tableau-bord\n"
                + "MANUFACTURERID=pms#ficen#v1.0\nFROM=not_75001\nTO=ficen\n");

            Run("PLANETE_SEND+TEST1.55", file);

            Assert.Equal("OK", Value(file, "EXE", "EXERESULT"));
            Assert.Equal("", Value(file, "EXE", "EXEERR"));
            // Single requires exactly one message in the outbox. Its "flux" element holds the
            // source file's bytes in Base64, decoded here as UTF-8.
            XElement message = XElement.Load(Directory.GetFiles(Path.Combine(work, "envois")).Single());
            Assert.Equal("TDB2026", (string)message.Attribute("id"));
            Assert.Equal("FICEN_TB_V2_REQ", (string)message.Attribute("fluxId"));
            Assert.Equal("pms#ficen#v1.0", (string)message.Attribute("manufacturerId"));
            Assert.Equal("<tableau-bord><office>75001</office></tableau-bord>", Encoding.UTF8.GetString(Convert.FromBase64String(message.Element("flux").Value)));
        }

        [Fact]
        public void PlaneteSend_MissingSource_AnswersErr()
        {
            CGlobal.WriteIni("PLANETE", "OUTBOX", "envois", Ini);
            // The same request as above, but SOURCE names a file that does not exist.
            string file = Exchange("send", "[DEM]\nSOURCE=absent.xml\nFLOWID=FICEN_TB_V2_REQ\nUNIQUEID=TDB2026\nID=tableau-bord\n"
                + "MANUFACTURERID=pms#ficen#v1.0\nFROM=not_75001\nTO=ficen\n");

            Run("PLANETE_SEND+TEST1.55", file);

            Assert.Equal("ERR", Value(file, "EXE", "EXERESULT"));
            // The error text must name the missing file.
            Assert.Contains("absent.xml", Value(file, "EXE", "EXEERR"));
        }

        [Fact]
        public void PlaneteSend_Rest_SendsThroughServiceRealAndKeepsTheMessageNumber()
        {
            // ServiceReal.exe (part 003) of this build sends C:\tmp\WebAller.txt through its
            // tele-acte stand-in (outbox C:\tmp\Teleacte) and answers in C:\tmp\WebRetour.txt, files
            // of those literal names in the working folder.
            string config = Path.GetFileName(Path.GetDirectoryName(AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/')));
            string serviceReal = Path.Combine(Repository(), "003_ServiceReal", "src", "bin", config, "net48", "ServiceReal.exe");
            File.WriteAllText(Path.Combine(work, "stat.xml"), "<etat-stat><office>75001</office></etat-stat>");
            // API_REST=1 sends through the program named in ENVOI_EXE instead of writing to a
            // Planète outbox.
            string file = Exchange("send", "[DEM]\nAPI_REST=1\nSOURCE=stat.xml\nFLOWID=FICEN_ESTA_REQ\nMANUFACTURERID=pms#ficen#v1.0\n"
                + "FROM=not_75001\nENVOI_EXE=" + serviceReal + "\n");

            Run("PLANETE_SEND+TEST1.55", file);

            Assert.Equal("", Value(file, "EXE", "EXEERR"));
            Assert.Equal("OK", Value(file, "EXE", "EXERESULT"));
            // The job writes the message number it used back into the request's [DEM] section.
            // That number names the sent message's folder.
            string number = Value(file, "DEM", "uniqueID");
            string sent = Path.Combine(work, "C:\\tmp\\Teleacte", number);
            XElement message = XElement.Parse(File.ReadAllText(Path.Combine(sent, "message.xml")));
            Assert.Equal("FICEN_ESTA_REQ", message.Element("messageType").Value);
            Assert.Equal("pms#ficen#v1.0", message.Element("manufacturerId").Value);
            // The message id must begin with the FROM value and an underscore.
            Assert.StartsWith("not_75001_", message.Element("messageId").Value);
            // The payload file holds the source text unchanged.
            Assert.Equal("<etat-stat><office>75001</office></etat-stat>", File.ReadAllText(Path.Combine(sent, "etat-stat.txt")));
        }

        [Fact]
        public void PlaneteConfig_ShowsTheSettings()
        {
            string file = Exchange("config", "");
            string shown = null;

            List<string> boxes = RunWithOperator("PLANETE_CONFIG+TEST1.55", file, f =>
            {
                // Only the settings form is handled; the title is kept before the form is closed
                // through its accept button.
                if (!(f is PlaneteParametrageV4.Config)) return false;
                shown = f.Text;
                f.AcceptButton.PerformClick();   // "Fermer"
                return true;
            });

            Assert.Empty(boxes);
            Assert.Equal("Paramétrage Planète", shown);
        }
    }
}
