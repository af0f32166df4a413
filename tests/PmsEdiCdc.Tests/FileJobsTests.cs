/*
 * Runs the program's file-conversion and housekeeping jobs end to end. Each test writes an input
 * file into its own temporary working folder and runs the built executable on it with a
 * "CODE+version" command. It then reads back the XML or INI-style text the job produced and checks
 * selected values. The constructor also overwrites the settings file beside the program with the
 * shipped copy, so the REFTYPE jobs that write into it always start from the same contents. Write,
 * Run and Ini form the usual path; RunClosingBoxes replaces Run when the job is expected to raise
 * message boxes.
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
    /// The file jobs of PmsEdiCdc (converters, reference types, MYKILL), started as the accounting
    /// package starts them: mono PmsEdiCdc.exe "CODE+IdVersionClient" file, from a fresh working
    /// folder. The program is the copy in the test's output folder; beside it (Application.StartupPath
    /// + "\PmsEdiCdc.ini": under Mono, the file of that literal name beside the output folder) each
    /// test puts a fresh copy of the shipped PmsEdiCdc.ini, which the REFTYPE jobs write into.
    /// </summary>
    public class FileJobsTests : IDisposable
    {
        /// <summary>
        /// Input text files are written in this single-byte code page, so accented characters such
        /// as those in the inspection and request data reach the program as one byte each.
        /// </summary>
        static readonly Encoding ansi = Encoding.GetEncoding(1252);
        static readonly string program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PmsEdiCdc.exe");
        /// <summary>
        /// A trailing slash is stripped before the literal backslash name is appended, so a base of
        /// "/x/bin/" gives "/x/bin\PmsEdiCdc.ini" rather than a name with a doubled separator.
        /// </summary>
        static readonly string ini = AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/') + "\\PmsEdiCdc.ini";

        /// <summary>
        /// A new GUID in 32-digit form per instance keeps every test's input and output files
        /// apart, since xUnit builds a fresh instance for each test.
        /// </summary>
        readonly string work = Path.Combine(Path.GetTempPath(), "PmsEdiCdc.FileJobs." + Guid.NewGuid().ToString("N"));

        public FileJobsTests()
        {
            Directory.CreateDirectory(work);
            // The relative path climbs five levels from the output folder to the shipped settings
            // file. Overwrite is on because the target is one static path shared by all tests, and
            // a REFTYPE test may have written into it before.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../002_PmsEdiCdc/PmsEdiCdc.ini"), ini, true);
        }

        /// <summary>
        /// Only the working folder is deleted; the settings copy beside the program stays until the
        /// next constructor overwrites it.
        /// </summary>
        public void Dispose() { Directory.Delete(work, true); }

        /// <summary>Writes the file (Windows-1252, CRLF lines) in the working folder and gives its path.</summary>
        string Write(string name, string text)
        {
            string file = Path.Combine(work, name);
            // Creating the parent first lets names with a folder part, such as "in\\/R1.XML", be
            // written without preparing the folder.
            Directory.CreateDirectory(Path.GetDirectoryName(file));
            // Each "\n" becomes "\r\n", so tests can use plain "\n" literals; text that already
            // held "\r\n" would end up with a doubled carriage return.
            File.WriteAllText(file, text.Replace("\n", "\r\n"), ansi);
            return file;
        }

        /// <summary>Runs the program from the working folder on the file named there, as the README's start command does.</summary>
        void Run(string command, string name) { Assert.Equal(0, ProgramRuns.Start(program, work, command, name)); }

        /// <summary>Runs Main in this process, where a timer closes each message box as the user would; gives the titles of the boxes closed.</summary>
        List<string> RunClosingBoxes(string command, string name) { return ProgramRuns.InProcess(program, work, command, name, f => false); }

        /// <summary>
        /// Reads through the program's own INI reader with a null default, so assertions see values
        /// as the program parses them.
        /// </summary>
        static string Ini(string file, string section, string key) { return CGlobal.ReadIni(section, key, null, file); }

        /// <summary>The text of the element at the path of local names under root.</summary>
        static string At(XElement e, params string[] names)
        {
            // Each step takes the first child whose local name matches, ignoring the namespace, so
            // one path form serves namespaced and plain documents. A missing step makes First
            // throw, which fails the test with an exception instead of an assertion message.
            foreach (string n in names) e = e.Elements().First(x => x.Name.LocalName == n);
            return e.Value;
        }

        [Fact]
        public void TdbTxt2Xml_WritesTheDashboard()
        {
            // The input uses day/month/year dates and comma decimals, one with a space as
            // thousands separator. The checks below expect year-month-day dates and point
            // decimals, e.g. "1 234,56" read back as "1234.56".
            Write("tdb.txt", "[ENTETE]\nDATECOMPTABLE=31/12/2025\nCODECRPCEN=75001\nDATEGENERATION=15/01/2026\nCODECSN=A12\nNUMERODERNIEREECRITURE=4321\n"
                + "NOMLOGICIEL=Compta Office\n[FONDSDETENUSETDISPOS]\nENCAISSEREGLEMENTEECAISSE=1 234,56\n[RESSOURCES]\nCAPITALSOCIAL=5000\n"
                + "[INFORMATIONSCOMPLEMENTAIRES]\nACTIVITENOMBREACTES=321\nCOMPTESCLIENTSCHARGESABONNEESNOMBRECOMPTE=7\nCOMPTESCLIENTSCHARGESABONNEESSOLDECOMPTABLE=-12,5\n");

            // The output is named after the input with an .xml extension: tdb.txt gives tdb.xml in
            // the working folder.
            Run("TDB_TXT2XML+TEST1.55", "tdb.txt");

            XElement tdb = XDocument.Load(Path.Combine(work, "tdb.xml")).Root;
            // Name.ToString() gives the "{namespace}local" form, so this checks the namespace too;
            // the V1 test below checks the local name only.
            Assert.Equal("{http://xmlschema.ok-demat.com/TDB}tableau-de-bord", tdb.Name.ToString());
            Assert.Equal("2025-12-31", (string)tdb.Attribute("date-comptable"));
            Assert.Equal("4321", (string)tdb.Attribute("numero-derniere-ecriture"));
            Assert.Equal("75001", At(tdb, "entete", "code-crpcen"));
            Assert.Equal("Compta Office", At(tdb, "entete", "nom-logiciel"));
            Assert.Equal("1234.56", At(tdb, "fonds-detenus-et-dispos", "encaisse-reglementee", "caisse"));
            Assert.Equal("5000", At(tdb, "origine-fonds-roulement", "ressources", "capitaux-propres", "capital-social"));
            Assert.Equal("321", At(tdb, "informations-complementaires", "activite", "nombre-actes"));
            Assert.Equal("7", At(tdb, "informations-complementaires", "comptes-clients", "charges-abonnees", "nombre-comptes"));
            // A negative value with one decimal, "-12,5", keeps its sign and gains no padding:
            // "-12.5".
            Assert.Equal("-12.5", At(tdb, "informations-complementaires", "comptes-clients", "charges-abonnees", "solde-comptable"));
        }

        [Fact]
        public void TdbV1Txt2Xml_WritesTheDashboard()
        {
            Write("tdb1.txt", "[ENTETE]\nDATECOMPTABLE=30/06/2025\nCODECRPCEN=45012\nDATEGENERATION=01/07/2025\nCODECSN=B7\n"
                + "[FONDSDETENUSETDISPOS]\nFONDSDETENUSTOTALB=98765,43\n[EMPLOISPERMANENTS]\nIMMOCORPORELLES=15000\n"
                + "[INFORMATIONSCOMPLEMENTAIRES]\nACTIVITENOMBRESALARIES=12\n");

            Run("TDBV1_TXT2XML+TEST1.55", "tdb1.txt");

            XElement tdb = XDocument.Load(Path.Combine(work, "tdb1.xml")).Root;
            Assert.Equal("tableau-de-bord", tdb.Name.LocalName);
            Assert.Equal("2025-06-30", (string)tdb.Attribute("date-comptable"));
            Assert.Equal("45012", At(tdb, "entete", "code-crpcen"));
            Assert.Equal("98765.43", At(tdb, "fonds-detenus-et-dispos", "fonds-detenus", "total-b"));
            // Searched among all descendants, so its nesting is not pinned, but Single requires
            // that it occur exactly once.
            Assert.Equal("15000", tdb.Descendants().Single(e => e.Name.LocalName == "immo-corporelles").Value);
            Assert.Equal("12", At(tdb, "informations-complementaires", "activite", "nombre-salaries"));
        }

        [Fact]
        public void StatTxt2Xml_WritesTheStatistics()
        {
            Write("stat.txt", "[ENTETE]\nDATEDEBUT=01/01/2025\nDATEFIN=31/12/2025\nCODECRPCEN=75001\nNUMEROSIREN=123456789\nDATEGENERATION=15/01/2026\nCODECSN=A12\n"
                + "[TABLEAUD]\nEXPERTISES=2500,75\n[TABLEAUC]\nVENTESCAPITAUX=150000\nVENTESEMOLUMENTS=1800,40\n[TABLEAUE2NEUF]\nAPPARTEMENTSTOTALLIGNECAPITAUX=777\n");

            Run("STAT_TXT2XML+TEST1.55", "stat.txt");

            XElement stat = XDocument.Load(Path.Combine(work, "stat.xml")).Root;
            Assert.Equal("etat-statistique", stat.Name.LocalName);
            Assert.Equal("2025-01-01", (string)stat.Attribute("debut-periode"));
            Assert.Equal("2025-12-31", (string)stat.Attribute("fin-periode"));
            Assert.Equal("123456789", At(stat, "entete", "numero-siren"));
            Assert.Equal("2500.75", At(stat, "tableau-d", "expertises"));
            Assert.Equal("150000", At(stat, "tableau-c", "ventes", "capitaux"));
            // The expected text keeps the trailing zero of "1800,40", so the value must come out
            // as "1800.40" and not "1800.4".
            Assert.Equal("1800.40", At(stat, "tableau-c", "ventes", "emoluments"));
            Assert.Equal("777", At(stat, "tableau-e2-neuf", "appartements", "total-ligne", "capitaux"));
        }

        [Fact]
        public void InspecTxt2Xml_WritesTheInspectionExport()
        {
            string file = Write("inspec.txt", "[EXPORT]\nDATEGENERATION=15/01/2026\nNBVARIABLES=2\n[ENTETE]\nCODECRPCEN=75001\nIDENTIFIANTCSN=A12\nRAISONSOCIALE=SCP Lefèvre et Associés\n"
                + "[VALEUR1]\nINDEX=1\nNOM=NBACTES\nDATA=42\nITEM=ENTIER\n[VALEUR2]\nINDEX=2\nNOM=SOLDE\nDATA=1234,56\nITEM=EUROS\n");

            Run("INSPEC_TXT2XML+TEST1.55", "inspec.txt");

            // This job reports its status in the [EXE] section of the input file itself, not in a
            // separate answer file.
            Assert.Equal("OK", Ini(file, "EXE", "EXERESULT"));
            XElement export = XDocument.Load(Path.Combine(work, "inspec.xml")).Root;
            Assert.Equal("{http://real.notaires.fr/comptabilite/inspection}export-comptable", export.Name.ToString());
            Assert.Equal("SCP Lefèvre et Associés", At(export, "entete", "raison-sociale"));
            // Variables are direct children of the root, in input order. Each value sits under an
            // element named after its ITEM, lowercased ("ENTIER" to "entier"). The EUROS value
            // keeps its comma, unlike the dashboard converters' amounts.
            XElement[] variables = export.Elements().Where(e => e.Name.LocalName == "variable").ToArray();
            Assert.Equal(2, variables.Length);
            Assert.Equal("NBACTES", At(variables[0], "nom"));
            Assert.Equal("42", At(variables[0], "entier"));
            Assert.Equal("1234,56", At(variables[1], "euros"));
        }

        [Fact]
        public void InspecTxt2Xml_BadCount_AnswersErr()
        {
            // A count that is not a number, "deux", makes the job answer ERR.
            string file = Write("inspec.txt", "[EXPORT]\nNBVARIABLES=deux\n[ENTETE]\nCODECRPCEN=75001\n");

            Run("INSPEC_TXT2XML+TEST1.55", "inspec.txt");

            Assert.Equal("ERR", Ini(file, "EXE", "EXERESULT"));
            Assert.NotEqual("", Ini(file, "EXE", "EXEERR"));
            Assert.False(File.Exists(Path.Combine(work, "inspec.xml")));
        }

        /// <summary>
        /// The request shared by the three text-to-XML request converters. "§" in MEMO marks a line
        /// break, which the output carries as "\n". The voie type "Allée" is expected back as
        /// "ALL".
        /// </summary>
        const string Request = "[DEMANDE_VIREMENT]\nMONTANT=1500,25\nLIBELLE=Provision vente MARTIN\nDATE=15/03/2026\nCD_SAGES=4504P01\n"
            + "NOM_AFFAIRE=Vente MARTIN\nNUMERO_COMPTE=00002000751\nRESPONSABLE=DUPONT\nMEMO=ligne 1§ligne 2\nNDESTINATAIRE=1\n"
            + "[DESTINATAIRE1]\nTYPE_TRANSACTION=PUBLICITE\nSTRUCTURE_DESTINATAIRE=SPF\nMONTANT=1000,5\nCODE_PAYS=FR\nCODE_CONTROLE=76\n"
            + "CODE_BANQUE=30006\nCODE_GUICHET=00001\nNO_COMPTE=12345678901\nCLE_RIB=89\nCODE_BBAN=30006000011234567890189\nCODE_BIC=AGRIFRPPXXX\n"
            + "TITULAIRE=SPF Montargis\nLIBELLE=Droits\n"
            + "[AFFAIRE]\nNOM=MARTIN\nNPRENOM=2\nPRENOM1=Paul\nPRENOM2=Louis\nVOIE_NUMERO=12\nVOIE_TYPE=Allée\nVOIE=des Lilas\nCODE_POSTAL=45200\nLOCALITE=MONTARGIS\nCODE_ISO_PAYS=FR\n";

        [Fact]
        public void VrtDem2Xml2007_WritesTheRequest()
        {
            Write("vrt.txt", Request);

            Run("VRTDEM2XML2007+TEST1.55", "vrt.txt");

            XElement vrt = XDocument.Load(Path.Combine(work, "vrt.xml")).Root;
            Assert.Equal("{interoperabilite.real.not/FR/2007}Virement", vrt.Name.ToString());
            Assert.Equal("1500.25", At(vrt, "montant"));
            Assert.Equal("2026-03-15", At(vrt, "date"));
            Assert.Equal("ligne 1\nligne 2", At(vrt, "memo"));
            Assert.Equal("PUBLICITE", At(vrt, "destinataire", "type_transaction"));
            Assert.Equal("1000.5", At(vrt, "destinataire", "montant"));
            Assert.Equal("12345678901", At(vrt, "destinataire", "iban", "no_compte"));
            Assert.Equal("SPF Montargis", At(vrt, "destinataire", "iban", "titulaire"));
            // First names come out as "prenom" elements whose "numero" attribute runs from 1 to
            // NPRENOM. The check pairs each number with its name, in document order.
            Assert.Equal(new[] { "1 Paul", "2 Louis" }, vrt.Descendants().Where(e => e.Name.LocalName == "prenom").Select(e => (string)e.Attribute("numero") + " " + e.Value));
            Assert.Equal("ALL", At(vrt, "affaire", "adresse", "voie_type"));
            Assert.Equal("45200", At(vrt, "affaire", "adresse", "code_postal"));
        }

        /// <summary>
        /// Both codes write the V3 namespace; they differ only in the numero_version attribute, V3
        /// for 2008 and V4 for 2009.
        /// </summary>
        [Theory]
        [InlineData("VRTDEM2XML2008", "V3")]
        [InlineData("VRTDEM2XML2009", "V4")]
        public void VrtDem2XmlV3_WritesTheRequest(string code, string version)
        {
            Write("vrt.txt", Request);

            Run(code + "+TEST1.55", "vrt.txt");

            XElement vrt = XDocument.Load(Path.Combine(work, "vrt.xml")).Root;
            Assert.Equal("{interoperabilite.real.not/FR/V3}Virement", vrt.Name.ToString());
            Assert.Equal(version, (string)vrt.Attribute("numero_version"));
            Assert.Equal("1500.25", At(vrt, "montant"));
            Assert.Equal("1000.5", At(vrt, "destinataire", "montant"));
            // In this schema the account sits under "compte", with an IBAN part holding the BBAN
            // and BIC and a RIB part holding the bank codes. The 2007 schema instead has a single
            // "iban" element with no_compte.
            Assert.Equal("30006000011234567890189", At(vrt, "destinataire", "compte", "IBAN", "code_BBAN"));
            Assert.Equal("AGRIFRPPXXX", At(vrt, "destinataire", "compte", "IBAN", "codeBIC"));
            Assert.Equal("00001", At(vrt, "destinataire", "compte", "RIB", "code_guichet"));
            Assert.Equal("ALL", At(vrt, "affaire", "adresse", "voie_type"));
            Assert.Equal("FR", At(vrt, "affaire", "adresse", "code_iso_pays"));
        }

        /// <summary>
        /// Three XML requests, one per schema. The 2005 document has no namespace, a root named
        /// Demande_Virement and a person element spelled "Reponsable". The expected text still puts
        /// that value under RESPONSABLE.
        /// </summary>
        const string Request2005 = "<?xml version=\"1.0\" encoding=\"utf-8\"?><Demande_Virement><montant>250.5</montant><libelle>Frais</libelle>"
            + "<date>2005-06-30</date><cd_sages>4504P01</cd_sages><nom_affaire>Succession PETIT</nom_affaire><numero_compte>00002000751</numero_compte>"
            + "<Reponsable>LEROY</Reponsable></Demande_Virement>";

        /// <summary>
        /// The voie type "BD" is expected back as "Boulevard" in the text file, the reverse of the
        /// "Allée" to "ALL" mapping in the text-to-XML jobs.
        /// </summary>
        const string Request2007 = "<?xml version=\"1.0\" encoding=\"utf-8\"?><Virement xmlns=\"interoperabilite.real.not/FR/2007\"><montant>99.9</montant>"
            + "<libelle>Frais 2007</libelle><date>2007-05-02</date><responsable>MOREL</responsable><destinataire><type_transaction>ENREGISTREMENT</type_transaction><montant>75.25</montant>"
            + "<iban><code_banque>40031</code_banque><no_compte>00000012345</no_compte></iban><libelle>Droits</libelle></destinataire>"
            + "<affaire><adresse><voie_type>BD</voie_type><voie>Victor Hugo</voie></adresse></affaire></Virement>";

        /// <summary>
        /// The memo's "\n" is expected back as "§", the reverse of the MEMO handling in the
        /// text-to-XML jobs.
        /// </summary>
        const string RequestV4 = "<?xml version=\"1.0\" encoding=\"utf-8\"?><Virement numero_version=\"V4\" xmlns=\"interoperabilite.real.not/FR/V3\"><montant>1200</montant>"
            + "<libelle>Prix</libelle><date>2009-11-20</date><memo>a\nb</memo><destinataire><type_transaction>PRIX</type_transaction><montant>1200</montant>"
            + "<compte><IBAN><code_pays>FR</code_pays><code_BBAN>30006000011234567890189</code_BBAN><codeBIC>AGRIFRPPXXX</codeBIC></IBAN></compte></destinataire></Virement>";

        /// <summary>
        /// Each row holds one XML request, then "SECTION/KEY=value" lines expected in the text
        /// output. The job infers the version, V1, V2 or V4, from the schema the document matches.
        /// </summary>
        [Theory]
        [InlineData(Request2005, "DEMANDE_VIREMENT/NUMERO_VERSION=V1", "DEMANDE_VIREMENT/MONTANT=250,5", "DEMANDE_VIREMENT/RESPONSABLE=LEROY")]
        [InlineData(Request2007, "DEMANDE_VIREMENT/NUMERO_VERSION=V2", "DEMANDE_VIREMENT/RESPONSABLE=MOREL", "DESTINATAIRE1/NO_COMPTE=00000012345",
            "DESTINATAIRE1/MONTANT=75,25", "AFFAIRE/VOIE_TYPE=Boulevard")]
        [InlineData(RequestV4, "DEMANDE_VIREMENT/NUMERO_VERSION=V4", "DEMANDE_VIREMENT/MEMO=a§b", "DESTINATAIRE1/MONTANT=1200", "DESTINATAIRE1/CODE_BIC=AGRIFRPPXXX")]
        public void VrtDem2Txt_WritesTheRequestOfEachSchema(string xml, params string[] expected)
        {
            // Written with WriteAllText's default UTF-8, matching the documents' declared
            // encoding, rather than through Write with its code page 1252.
            File.WriteAllText(Path.Combine(work, "dem.xml"), xml);

            Run("VRTDEM2TXT+TEST1.55", "dem.xml");

            string txt = Path.Combine(work, "dem.txt");
            // Each expected line is split and rebuilt, so a failure shows the whole line. For
            // "DESTINATAIRE1/MONTANT=75,25", the section is "DESTINATAIRE1", the key is the text
            // between '/' and '=', "MONTANT", and the value read is prefixed with
            // "DESTINATAIRE1/MONTANT=".
            foreach (string e in expected)
                Assert.Equal(e, e.Substring(0, e.IndexOf('=') + 1) + Ini(txt, e.Substring(0, e.IndexOf('/')), e.Substring(e.IndexOf('/') + 1, e.IndexOf('=') - e.IndexOf('/') - 1)));
            Assert.Equal(xml, File.ReadAllText(Path.Combine(work, "dem.xml")));   // left as it was, whatever schema was tried first
        }

        /// <summary>
        /// The plain code and the 2005 code both read the 2005 request as V1. The 2008 code reads
        /// the V4 document and reports V4.
        /// </summary>
        [Theory]
        [InlineData("VRTDEMDIR2TXT", Request2005, "V1")]
        [InlineData("VRTDEMDIR2TXT2005", Request2005, "V1")]
        [InlineData("VRTDEMDIR2TXT2007", Request2007, "V2")]
        [InlineData("VRTDEMDIR2TXT2008", RequestV4, "V4")]
        public void VrtDemDir2Txt_WritesATextFilePerRequest(string code, string xml, string version)
        {
            // SOURCE and DESTINATION get a backslash: under Mono, the folders "in\" and "out\" of the working folder.
            Write("in\\/R1.XML", xml);
            // An empty file whose only purpose is to make Write create the destination folder
            // before the job runs.
            Write("out\\/keep", "");
            // The control file names the source and destination folders relative to the working
            // folder.
            string file = Write("dir.txt", "[VRTDEMDIR2TXT]\nSOURCE=in\nDESTINATION=out\n");

            Run(code + "+TEST1.55", "dir.txt");

            Assert.Equal(version, Ini(Path.Combine(work, "out\\/R1.txt"), "DEMANDE_VIREMENT", "NUMERO_VERSION"));
            Assert.False(File.Exists(Path.Combine(work, "out\\/R1.XML")));
            Assert.True(File.Exists(Path.Combine(work, "in\\/R1.XML")));
            // A run in which every file converts must leave no [ERR] section in the control file.
            Assert.DoesNotContain("[ERR]", File.ReadAllText(file));
        }

        [Fact]
        public void VrtDemDir2Txt_BadFile_IsListedUnderErr()
        {
            Write("in\\/A.XML", RequestV4);
            // A root named Autre matches none of the request schemas, so this file must fail while
            // A.XML converts.
            Write("in\\/B.XML", "<?xml version=\"1.0\"?><Autre><x>1</x></Autre>");
            Write("out\\/keep", "");
            string file = Write("dir.txt", "[VRTDEMDIR2TXT]\nSOURCE=in\nDESTINATION=out\n");

            // A bad file raises a message box, so the job runs in-process, where each box is
            // closed and its title recorded.
            List<string> boxes = RunClosingBoxes("VRTDEMDIR2TXT+TEST1.55", "dir.txt");

            Assert.Equal(new[] { "PmsEdiCdc - Demande de virement" }, boxes);
            Assert.Equal("1", Ini(file, "ERR", "NERR"));
            Assert.EndsWith("B.XML", Ini(file, "ERR", "FILENAME1"));
            Assert.True(File.Exists(Path.Combine(work, "out\\/A.txt")));
        }

        /// <summary>
        /// Worked cuts to 32 characters: "Virement préparé supprimé. VIR12" is exactly 32, so the
        /// complement loses its last digit. In the 2009 row the label alone passes 32, so no
        /// complement remains. The unknown code 999 gets "Erreur 999." and, under the code without
        /// a year, the 2007 namespace.
        /// </summary>
        [Theory]
        [InlineData("VRTDEMERR2XML2007", "202", "interoperabilite.real.not/FR/2007", "Virement expiré. VIR123")]
        [InlineData("VRTDEMERR2XML2008", "201", "interoperabilite.real.not/FR/V3", "Virement préparé supprimé. VIR12")]
        [InlineData("VRTDEMERR2XML2009", "201", "interoperabilite.real.not/FR/V3", "Le virement a été supprimé suite")]
        [InlineData("VRTDEMERR2XML", "999", "interoperabilite.real.not/FR/2007", "Erreur 999. VIR123")]
        public void VrtDemErr2Xml_WritesTheError(string code, string error, string ns, string text)
        {
            // The text is the code's label and the complement, cut to 32 characters.
            Write("err.txt", "[ERREUR]\nCODE=" + error + "\nCPL_LIBELLE=VIR123\n");

            Run(code + "+TEST1.55", "err.txt");

            XElement err = XDocument.Load(Path.Combine(work, "err.xml")).Root;
            Assert.Equal("{" + ns + "}Erreur", err.Name.ToString());
            Assert.Equal(error, (string)err.Attribute("code"));
            // Value concatenates all text under the root, so this also checks that the error
            // element holds nothing but this text.
            Assert.Equal(text, err.Value);
        }

        [Theory]
        [InlineData("REFTYPE2007_TO_INI", "032007")]
        [InlineData("REFTYPE2008_TO_INI", "092008")]
        [InlineData("REFTYPE2009_TO_INI", "012009")]
        public void RefType_WritesTheReferencesIntoTheSettings(string code, string version)
        {
            // The job needs an input file to be named, but these assertions depend on nothing in
            // it.
            Write("ref.txt", "");

            Run(code + "+TEST1.55", "ref.txt");

            // These jobs write the reference lists into the settings file beside the program, not
            // into the input file. That is why the constructor restores the shipped copy for each
            // test.
            Assert.Equal(version, Ini(ini, "REFERENCES_TYPE", "VERSION"));
            Assert.Equal("3", Ini(ini, "REFERENCES_TYPE", "STRUCTURE_DESTINATRICE"));
            Assert.Equal("NOTAIRE", Ini(ini, "STRUCTURE_DESTINATRICE", "VALUE1"));
            Assert.Equal("CDC", Ini(ini, "STRUCTURE_DESTINATRICE", "VALUE3"));
            Assert.Equal("1", Ini(ini, "REFERENCES_TYPE", "TYPE_TRANSACTION"));
            Assert.Equal("VIR", Ini(ini, "TYPE_TRANSACTION", "FILE_PREFIX1"));
            Assert.Equal("Virement", Ini(ini, "TYPE_TRANSACTION", "LIBELLE1"));
            // The same jobs also set the HAB service address under [URL].
            Assert.Equal("http://127.0.0.1:8731/HAB", Ini(ini, "URL", "HAB"));
        }

        [Fact]
        public void MyKill_DeletesTheFileNamedInTheGivenFile()
        {
            string victim = Write("old.xml", "<x/>");
            string order = Write("kill.txt", "");
            // The order file holds the full path of the file to delete, written with no line break
            // and replacing the empty content Write gave it.
            File.WriteAllText(order, victim);

            Run("MYKILL+TEST1.55", "kill.txt");

            Assert.False(File.Exists(victim));
            Assert.True(File.Exists(order));
        }
    }
}
