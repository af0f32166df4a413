/*
 * Signing and sending, each run in the form that the example host (stubs/ExampleHost) opens through
 * AppDAP, on an office of the test's own: the signing tab's differences, the send through
 * PlaneteCommand.exe (the stand-in of stubs/PlaneteCommand), DEMO and without connection, the
 * archive PDF, history and reprint, the event to the host, the send log uploaded by FTP, the route
 * through 003's ServiceReal.exe, the office codes, the card check, the update and the
 * revenue-account remapping. Refusals: without a card nothing is signed nor sent.
 * Under Mono TALDERA names its tool and its TALDERA.ini "<dll folder>\name": files of those literal
 * names beside the test's folder, which each test lays out and removes. The boxes a path shows are
 * answered by a timer, as the user would. The office is opened in the host's test mode, where the
 * signing tab opens whatever anomalies the (incomplete) declaration still has.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Windows.Forms;
using TALDERA;
using Xunit;

namespace TALDERA.Tests
{
    /// <summary>
    /// Each test lays out its tool, ini and office files, opens the form only when it needs it, and
    /// Dispose deletes what was laid out and restores the shared static settings.
    /// </summary>
    public class SendJobsTests : IDisposable
    {
        /// <summary>
        /// The trailing '/' is trimmed so that sDir + "\\name" gives the literal backslash names
        /// the library builds under Mono.
        /// </summary>
        private static readonly string sDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/');
        private static readonly string sTool = sDir + "\\PlaneteCommand.exe";
        /// <summary>
        /// Dispose deletes each of these, and File.Delete does not fail when one was never written.
        /// </summary>
        private static readonly string[] stabLaidOut = { sTool, sTool + ".status", sTool + ".result", sDir + "\\PlaneteCommand.ini", sDir + "\\PlaneteCommand.key", sDir + "\\PlaneteOffices.txt", sDir + "\\TALDERA.ini" };
        private readonly string sPathData, sOldDir;
        private AppDAP app;
        private readonly List<string> lstBoxes = new List<string>();
        /// <summary>
        /// The result each message box gets from Answering. A test changes it before the job that
        /// shows the box.
        /// </summary>
        private DialogResult answer = DialogResult.OK;
        private Process pFtp;

        /// <summary>
        /// The office file has three sections. [PARAM] sets the schema, the period and the test
        /// mode. [OFFICE] sets the office's fields. [BALANCE] has lines of
        /// account;label;debit;credit with comma decimals. The three 706 revenue accounts are the
        /// ones the remapping test expects.
        /// </summary>
        private const string sOffice = "[PARAM]\nversionSchema=2017\nexercice=anterieur\nexecutionMode=test\nperiodeFin_Ant=30/11/2022\n" +
            "[OFFICE]\ncodeOfficeCRPCEN=44012\nperiodeDebut=01/01/2023\nperiodeFin=31/12/2023\ndateExtraction=20/02/2024\n" +
            "raisonSociale_ligne1=SELARL BERNARD NOTAIRES\nsiege_adresse=3 place Royale\nsiege_cp=44000\nsiege_loc=NANTES\n" +
            "office_type=SCP\noffice_statutdap=DEFINITIVE\nlogicielNom=Compta Essai\nlogicielVersion=2.1\nd1[1].codeLORROZA=304401\n" +
            "[BALANCE]\n512000;Banque;60000,00;0,00\n706110;Emoluments actes;0,00;120000,00\n706120;Emoluments formalites;0,00;30000,00\n706200;Honoraires;0,00;15000,00\n";

        public SendJobsTests()
        {
            // The trailing '/' lets the tests append file and folder names directly.
            sPathData = Path.Combine(Path.GetTempPath(), "taldera-send-" + Guid.NewGuid().ToString("N")) + "/";
            Directory.CreateDirectory(sPathData);
            // ServiceReal and the route to it name C:\tmp\... files: they land in the data folder.
            sOldDir = Environment.CurrentDirectory;
            Environment.CurrentDirectory = sPathData;
            // The tool is copied from its '/' name to the backslash name the library asks for.
            // true overwrites a copy left by an earlier test.
            File.Copy(sDir + "/PlaneteCommand.exe", sTool, true);
            // The registry file has one line per notary, giving the office code, the office's
            // registry code, the notary's code, the names and a start date.
            File.WriteAllText(sDir + "\\PlaneteOffices.txt", "44012;104400;304401;BERNARD;ANNE;01/01/2015;\n44012;104400;304402;ROUX;LUC;01/06/2023;\n");
            // By default there is no card holder and an empty [PARAM]. Tests that need a card or a
            // mode rewrite these before Open.
            Card("");
            Ini("");
            File.WriteAllText(sPathData + "office.txt", sOffice);
        }

        public void Dispose()
        {
            // app stays null in a test that never opens the form.
            if (app != null) app.fDAP.Dispose();
            if (pFtp != null && !pFtp.HasExited) pFtp.Kill();
            // Fields of global are static and outlive the test, so the ServiceReal route is
            // switched off for the next one.
            global.bUseServiceRealExe = false;
            // The working folder is restored before the data folder is deleted, since the process
            // cannot stay in a removed folder.
            Environment.CurrentDirectory = sOldDir;
            foreach (string s in stabLaidOut) File.Delete(s);
            Directory.Delete(sPathData, true);
        }

        /// <summary>
        /// The card in the reader of the stand-in: its holder for office 44012, or none.
        /// </summary>
        private void Card(string sHolder)
        {
            // An empty TITULAIRE means no card. OUTBOX points into the data folder, where a real
            // send drops its XML for Outbox() to find.
            File.WriteAllText(sDir + "\\PlaneteCommand.ini", "[CARTE]\nTITULAIRE=" + sHolder + "\nCRPCEN=44012\n[PLANETE]\nOUTBOX=" + sPathData + "outbox\n");
        }

        private static void Ini(string sParam)
        {
            // The whole file is rewritten each time, so only the last call's settings remain.
            File.WriteAllText(sDir + "\\TALDERA.ini", "[PARAM]\n" + sParam);
        }

        /// <summary>
        /// Opens the form as the host does: the office's codes are asked from the registry on Show.
        /// </summary>
        private void Open()
        {
            app = ExampleHost.Program.Start(sPathData + "office.txt", sPathData);
            app.Show(0);
            // Show is where the office's codes are fetched from the registry file, and DoEvents
            // lets the queued messages run.
            Application.DoEvents();
        }

        /// <summary>
        /// Runs a job while a timer answers its boxes: a message box gets `answer` and its text is
        /// kept; the simulation of DEMO is answered OK.
        /// </summary>
        private void Answering(Action job)
        {
            // The timer ticks from the UI thread's message loop, including the nested loop of a
            // modal window, so boxes opened inside job are answered before it returns.
            Timer t = new Timer { Interval = 200 };
            t.Tick += delegate
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                {
                    if (f is fSimuleSignature)
                    {
                        ((RadioButton)f.Controls.Find("radioButton1", true)[0]).Checked = true;
                        ((fSimuleSignature)f).button1.PerformClick();
                    }
                    else if (f.Modal && f.GetType().Name == "MessageBoxForm")
                    {
                        // Title and text are kept as "title : text". Setting DialogResult on a
                        // modal form closes it with that result.
                        lstBoxes.Add(f.Text + " : " + f.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(f));
                        f.DialogResult = answer;
                    }
                }
            };
            t.Start();
            // finally stops the timer even when job throws, so no later tick answers the boxes of
            // another step.
            try { job(); }
            finally { t.Stop(); t.Dispose(); }
        }

        /// <summary>
        /// Opens the signing tab and clicks the sign-and-send button, as the user does.
        /// </summary>
        private void SignAndSend()
        {
            Answering(delegate
            {
                // The tab change runs first with DoEvents, and anything it shows is answered,
                // before btSign1 is clicked on the same tab.
                app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage11;
                Application.DoEvents();
                ((Button)app.fDAP.Controls.Find("btSign1", true)[0]).PerformClick();
            });
        }

        private string[] Outbox()
        {
            // The outbox may be absent when nothing was sent, and that counts as empty.
            return Directory.Exists(sPathData + "outbox") ? Directory.GetFiles(sPathData + "outbox", "*.xml") : new string[0];
        }

        [Fact]
        public void OfficeCodesComeFromTheRegistry()
        {
            Open();
            // The office's registry code is the second field of its line. Each notary comes back
            // as code@last name@first name@start@end. A start earlier than the period is raised to
            // the period's start, and the end is the period's end.
            Assert.True(global.wsGetOfficeOK);
            Assert.Equal("104400", app.dataCompta.GetFieldValue("codeOfficeLORROZA"));
            Assert.Equal(new[] { "304401@BERNARD@ANNE@01/01/2023@31/12/2023", "304402@ROUX@LUC@01/06/2023@31/12/2023" }, global.lstNoLORROZA.ToArray());
        }

        [Fact]
        public void TheSigningTabListsTheDifferencesFromTheRegistryAndThePreviousPeriod()
        {
            Open();
            // Opening the tab runs inside Answering, since it may show boxes.
            Answering(delegate { app.fDAP.tabControl1.SelectedTab = app.fDAP.tabPage11; Application.DoEvents(); });
            List<string> rows = app.fDAP.dataGridView1.Rows.Cast<DataGridViewRow>().Select(r => (string)r.Cells[0].Value).ToList();
            Assert.Contains(rows, s => s.StartsWith("RG79"));
            // 304402 is in the registry but not in D1, so it is listed. 304401 is in D1 through
            // d1[1].codeLORROZA, so it is not.
            Assert.Contains(rows, s => s.Contains("304402 - LUC ROUX est renseigné dans le FICEN mais ne figure pas dans le cadre D1"));
            Assert.DoesNotContain(rows, s => s.Contains("304401 - ANNE"));
        }

        [Fact]
        public void SignAndSendDeliversTheSignedDeclarationArchivesItAndTellsTheHost()
        {
            // The card holder is a notary of office 44012, so the signature can be made.
            Card("BERNARD ANNE");
            Open();
            SignAndSend();

            string sId = app.dataCompta.GetVarValue("ID_PLANETE");
            // A real send's id is the office code followed by a dash. The outbox holds <id>.xml
            // carrying a signature.
            Assert.StartsWith("44012-", sId);
            Assert.Contains(Outbox(), s => Path.GetFileName(s) == sId + ".xml" && File.ReadAllText(s).Contains("<SignatureValue>"));
            Assert.Equal(enumStatusDAP.sentDAP, app.dataCompta.status);
            Assert.Equal(1, app.dataCompta.numDAP);
            // The archive folder is named from the period's start and end and the send number V01,
            // with the backslash the library uses.
            string sHisto = sPathData + "DAP-20230101-20231231-V01\\";
            foreach (string s in new[] { "DAP-FORM.PDF", "DAP-FORM.XML", "DAP-LORROZA.XML", "DAP-LORROZA_sig.xml" })
                Assert.True(File.Exists(sHisto + s), s);
            // A PDF file begins with "%PDF".
            Assert.StartsWith("%PDF", File.ReadAllText(sHisto + "DAP-FORM.PDF"));
            Assert.Equal("Envoi n°01", app.fDAP.listView1.Items.Cast<ListViewItem>().Single().Text);
            // GetEvent hands out the sentCompleted event once. The next call gives null.
            Assert.Equal(enumEventType.sentCompleted, app.GetEvent().eventType);
            Assert.Null(app.GetEvent());
        }

        [Fact]
        public void WithoutACardNothingIsSignedNorSent()
        {
            Open();
            SignAndSend();

            // With no card, a box says so and the job stops before any file, archive, status
            // change or event.
            Assert.Contains(lstBoxes, s => s.Contains("Aucune carte de notaire"));
            Assert.Empty(Outbox());
            Assert.False(File.Exists(sPathData + "DAP-LORROZA_sig.xml"));
            Assert.NotEqual(enumStatusDAP.sentDAP, app.dataCompta.status);
            Assert.Empty(Directory.GetDirectories(sPathData, "DAP-*"));
            Assert.Null(app.GetEvent());
        }

        [Fact]
        public void DemoSimulatesTheSendAndSendsNothing()
        {
            Ini("DAP_SIGNATURE=DEMO\n");
            Open();
            SignAndSend();

            // In DEMO the id joins the office code with '_' rather than '-'. The declaration is
            // marked sent and archived, yet the outbox stays empty.
            Assert.StartsWith("44012_", app.dataCompta.GetVarValue("ID_PLANETE"));
            Assert.Equal(enumStatusDAP.sentDAP, app.dataCompta.status);
            Assert.True(File.Exists(sPathData + "DAP-20230101-20231231-V01\\DAP-FORM.PDF"));
            Assert.Empty(Outbox());
        }

        [Fact]
        public void WithoutConnectionTheDeclarationEndsWithoutBeingSent()
        {
            Ini("DAP_SIGNATURE=MISSING_CONNECTION\n");
            // Yes answers the no-connection question, so the declaration is closed as sent without
            // anything being delivered.
            answer = DialogResult.Yes;
            Open();
            SignAndSend();

            Assert.Contains(lstBoxes, s => s.StartsWith("Absence de connexion"));
            Assert.Equal("44012_MISSING_CONNECTION", app.dataCompta.GetVarValue("ID_PLANETE"));
            Assert.Equal(enumStatusDAP.sentDAP, app.dataCompta.status);
            Assert.Empty(Outbox());
        }

        [Fact]
        public void TheReprintOpensTheArchivedPdfOfTheLastSend()
        {
            Ini("DAP_SIGNATURE=DEMO\n");
            Open();
            SignAndSend();
            // The viewer stand-in, started through the stubs' xdg-open first on PATH, says what it opened.
            string sBin = Directory.CreateDirectory(sPathData + "bin").FullName, sSeen = sPathData + "viewer.txt";
            // A shell script named xdg-open, placed first on PATH, passes its arguments on to the
            // viewer script in the stubs folder and writes that script's output to viewer.txt.
            File.WriteAllText(sBin + "/xdg-open", "#!/bin/sh\n\"" + Path.GetFullPath(Path.Combine(sDir, "../../../../../stubs/PdfViewer/xdg-open")) + "\" \"$@\" > " + sSeen + "\n");
            Process.Start("chmod", "+x " + sBin + "/xdg-open").WaitForExit();
            string sPath = Environment.GetEnvironmentVariable("PATH");
            Environment.SetEnvironmentVariable("PATH", sBin + ":" + sPath);
            // PATH is restored even if the reprint throws, so later tests start the usual
            // programs.
            try { Answering(app.fDAP.PrintLastSent); }
            finally { Environment.SetEnvironmentVariable("PATH", sPath); }

            Assert.Same(app.fDAP.tabPage11, app.fDAP.tabControl1.SelectedTab);
            ListViewItem item = app.fDAP.listView1.SelectedItems.Cast<ListViewItem>().Single();
            Assert.Equal("Envoi n°01", item.Text);
            // The viewer runs in a process of its own, so the test polls up to 100 times 200 ms,
            // about 20 s, for a non-empty file.
            for (int i = 0; i < 100 && (!File.Exists(sSeen) || File.ReadAllText(sSeen) == ""); i++) System.Threading.Thread.Sleep(200);
            // In the regex, the '.' between folder and file name matches either separator, and the
            // page count must be 1 or more.
            Assert.Matches("^visionneuse PDF : .*DAP-20230101-20231231-V01.DAP-FORM.PDF ouvert \\([1-9][0-9]* page\\(s\\)\\)", File.ReadAllText(sSeen));
        }

        [Fact]
        public void TheSendLogIsUploadedToTheFtpServer()
        {
            string sFtp = Directory.CreateDirectory(sPathData + "ftp").FullName;
            // Port 0 asks the system for a free port. The listener is stopped so the FTP server
            // can bind that port.
            TcpListener l = new TcpListener(IPAddress.Loopback, 0);
            l.Start();
            int port = ((IPEndPoint)l.LocalEndpoint).Port;
            l.Stop();
            // Python's pyftpdlib serves the ftp folder on loopback with write access, under the
            // user and password the ini below names.
            pFtp = Process.Start(new ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " + port + " -w -d " + sFtp + " -u dap -P secret") { UseShellExecute = false, RedirectStandardError = true });
            pFtp.ErrorDataReceived += delegate { };
            // Standard error is read and dropped, so the server never stalls on a full pipe.
            pFtp.BeginErrorReadLine();
            // Gives the server time to start listening before the send uploads.
            System.Threading.Thread.Sleep(1500);
            Ini("FTPLOG_SERVER=ftp://127.0.0.1:" + port + "/\nFTPLOG_USER=dap\nFTPLOG_PASSWORD=secret\n");
            Card("BERNARD ANNE");
            Open();
            SignAndSend();

            // Single requires exactly one log for the office. Its line carries the office code,
            // registry code, status, send number, id, and the software's name and version from the
            // office file.
            string sLog = Directory.GetFiles(sFtp, "DAP-LOG-44012-*.TXT").Single();
            Assert.Contains(";44012;104400;DEFINITIVE;1;" + app.dataCompta.GetVarValue("ID_PLANETE") + ";Compta Essai;2.1", File.ReadAllText(sLog));
        }

        /// <summary>
        /// A copy of 003's ServiceReal.exe whose card stand-in holds the given card.
        /// </summary>
        private string ServiceReal(string sHolder)
        {
            // The built program is copied from a folder found relative to the test assembly.
            string sFrom = Path.GetFullPath(Path.Combine(sDir, "../../../../../003_ServiceReal/src/bin/Release/net48"));
            string sTo = Directory.CreateDirectory(sPathData + "ServiceReal").FullName;
            foreach (string s in Directory.GetFiles(sFrom))
                File.Copy(s, Path.Combine(sTo, Path.GetFileName(s)));
            string sConfig = Path.Combine(sTo, "ServiceReal.exe.config");
            // The holder is set by replacing the empty PorteurCarteDN entry in the copied config.
            // A config without that exact empty entry is left as it was.
            File.WriteAllText(sConfig, File.ReadAllText(sConfig).Replace("key=\"PorteurCarteDN\" value=\"\"", "key=\"PorteurCarteDN\" value=\"" + sHolder + "\""));
            // Read once from TALDERA.ini, when TALDERA's helpers are first used.
            global.bUseServiceRealExe = true;
            global.sServiceReal_dirEchange = @"C:\tmp";
            global.sServiceReal_exeFullPath = Path.Combine(sTo, "ServiceReal.exe");
            // The same route is also written into TALDERA.ini, with the office number.
            Ini("USE_SERVICEREAL_EXE=1\nSERVICEREAL_EXE=" + global.sServiceReal_exeFullPath + "\nOFFICE_N=44012\n");
            return sTo;
        }

        [Fact]
        public void TheRouteThroughServiceRealSignsAndSendsTheDeclaration()
        {
            ServiceReal("CN=BERNARD ANNE (AB12CD34EF), O=NOTAIRES");
            Open();
            SignAndSend();

            // ServiceReal signs DAP-LORROZA.XML into S_DAP-LORROZA.XML, copied to the signed name.
            Assert.Equal(File.ReadAllBytes(sPathData + "S_DAP-LORROZA.XML"), File.ReadAllBytes(sPathData + "DAP-LORROZA_sig.xml"));
            string sId = app.dataCompta.GetVarValue("ID_PLANETE");
            // The first line of WebRetour.txt is the id the send returned, and the form keeps it
            // as ID_PLANETE.
            Assert.Equal(File.ReadAllLines(@"C:\tmp\WebRetour.txt")[0], sId);
            Assert.NotEmpty(Directory.GetFiles(@"C:\tmp\Teleacte", "*", SearchOption.AllDirectories));
            Assert.Equal(enumStatusDAP.sentDAP, app.dataCompta.status);
        }

        [Fact]
        public void TheCardCheckAcceptsTheOfficesCardOnly()
        {
            Open();
            // With no holder the check refuses. With a holder for 44012 it gives "OK". Another
            // office code is refused as not the office's card.
            Assert.StartsWith("Aucune carte", global.VerifCarteNotaire("44012", null));
            Card("BERNARD ANNE");
            Assert.Equal("OK", global.VerifCarteNotaire("44012", null));
            Assert.Contains("n'est pas une carte de l'office", global.VerifCarteNotaire("75001", null));
        }

        [Fact]
        public void TheUpdateRunsTheSetupThenDeletesTheGivenFile()
        {
            Open();
            string sSetup = sPathData + "setup.sh", sOld = sPathData + "old.txt";
            File.WriteAllText(sSetup, "#!/bin/sh\necho installed > " + sPathData + "installed.txt\n");
            Process.Start("chmod", "+x " + sSetup).WaitForExit();
            File.WriteAllText(sOld, "old");

            // An empty string means no error. The script ran, as shown by installed.txt, and the
            // given file was then deleted.
            Assert.Equal("", global.RunSetup(sSetup, enumLogicielCompta.JCA, sOld));
            Assert.True(File.Exists(sPathData + "installed.txt"));
            Assert.False(File.Exists(sOld));
        }

        [Fact]
        public void TheRevenueAccountsAreRemappedIntoCptRenum()
        {
            Open();
            bool bOk = false;
            Timer t = new Timer { Interval = 300 };
            t.Tick += delegate
            {
                // Each tick looks for the modal form that hosts the account list. Until
                // RenumCptCompta opens it, the tick does nothing.
                Form f = Application.OpenForms.Cast<Form>().FirstOrDefault(x => x.Modal && x.Controls.OfType<ucCptComptaList>().Any());
                if (f == null) return;
                ucCptComptaList uc = f.Controls.OfType<ucCptComptaList>().Single();
                // Every row is confirmed before validating, so each revenue account is remapped.
                foreach (ucCptCompta row in uc.lstRows) row.chkUserConfirme.Checked = true;
                uc.btnValider.PerformClick();
            };
            t.Start();
            try { bOk = app.RenumCptCompta(); }
            finally { t.Stop(); }

            Assert.True(bOk);
            List<cDAPCptRenum> items = app.dataCompta.cptRenum.items.Cast<cDAPCptRenum>().ToList();
            // Each of the three revenue accounts from [BALANCE] gets a new number, and no two
            // share one.
            Assert.Equal(new[] { "706110", "706120", "706200" }, items.Select(i => i.sOldNCPT).OrderBy(s => s).ToArray());
            Assert.Equal(3, items.Select(i => i.sNewNCPT).Distinct().Count());
            // The formalities account keeps its eight digits under its own root.
            Assert.Equal("70612000", items.Single(i => i.sOldNCPT == "706120").sNewNCPT);
        }
    }
}
