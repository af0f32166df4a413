/*
 * Command-line entry point that reads its settings from PmsEdiCdc.ini beside the executable and
 * checks that the required web-service URLs are set. It splits the first argument into an
 * operation code and a client version id, then runs one operation, most of which take a file path
 * as the second argument. Outcomes go back to the caller through CGlobal.WriteIni calls on that
 * file, under section EXE with keys EXERESULT, EXEERR and ERRCLASS. Main fills the shared static
 * fields (URLs, sVersionCDC, sIdVersionClient, log paths, bOpenTrust) before any handler runs, and
 * the handlers read them, so that order must hold. For HAB, sVersionCDC picks a versioned handler;
 * execHabilitation84 builds the request, saves it as XML, calls the service and writes the reply
 * into the result file.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Web.Services;
using System.Windows.Forms;
using System.Xml;
using System.Xml.XPath;

namespace PmsEdiCdc
{
    public partial class CMain
    {
        /// <summary>
        /// Windows Forms needs a single-threaded apartment for the message boxes and modal demo
        /// forms that Main can show.
        /// </summary>
        [STAThread]
        static void Main(string[] cmdLineParams)
        {
            bool result = false;
            // Stays empty for the REFTYPE codes, which take no second argument; every other
            // accepted code sets it from cmdLineParams[1] before use.
            string sFilename = "";
            string sPmsCode = "";
            string sResult = "";

            // Read from a separate file, PMSOT.INI, given without a directory, before sPmsIni is
            // built; the flag is true only when the trimmed value is exactly "1".
            bOpenTrust = (CGlobal.ReadIni("PARAM", "OPENTRUST", "0", "PMSOT.INI").Trim() == "1");

            sPmsIni = System.Windows.Forms.Application.StartupPath;
            // Adds a trailing backslash so that appending a file name gives a valid path.
            if (sPmsIni[sPmsIni.Length - 1] != '\\') sPmsIni += "\\";
            sPmsLog = sPmsIni + "PmsEdiCdc.log";
            // The general log is cleared at each start, so it holds only the current run.
            CGlobal.logClear(sPmsLog);

            sPmsIni += "PmsEdiCdc.ini";
            // With no settings file nothing else can be read, so the program stops before any URL
            // or argument checks.
            if (!System.IO.File.Exists(sPmsIni))
            {
                MessageBox.Show("Le fichier '" + sPmsIni + "' est introuvable !", "PmsEdiCdc - Paramètres invalides");
                return;
            }

            string sFireWallProcess = System.Windows.Forms.Application.StartupPath;
            if (sFireWallProcess[sFireWallProcess.Length - 1] != '\\') sFireWallProcess += "\\";
            // The key is the full executable path; a non-empty value records that the firewall
            // rule was already added for this exact location.
            sFireWallProcess = CGlobal.ReadIni("FIREWALL", System.Windows.Forms.Application.ExecutablePath, "", sPmsIni);
            // Registration runs only when no record exists and FIREWALL/CHECK is "1", which is
            // also the default when the key is absent.
            if ((sFireWallProcess == "") && (CGlobal.ReadIni("FIREWALL", "CHECK", "1", sPmsIni)=="1"))
            {
                CGlobal.logAppend(sPmsLog, "Enregistre dans le FIREWALL");
                try
                {
                    // Runs netsh hidden and waits for it, adding the quoted executable path as an
                    // allowed program; any exception from starting it is swallowed.
                    Process proc = new Process();
                    proc.StartInfo.FileName = "netsh.exe";
                    proc.StartInfo.UseShellExecute = true;
                    proc.StartInfo.Verb = "Open";
                    sFireWallProcess = "firewall add allowedprogram program=" + '"' + System.Windows.Forms.Application.ExecutablePath + '"' + " PmsEdiCdc";
                    
                    proc.StartInfo.Arguments = sFireWallProcess;
                    proc.StartInfo.CreateNoWindow = true;
                    proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden;
                    proc.Start();
                    proc.WaitForExit();
                }
                catch { }
                // These log lines and the ENABLED marker are written whether or not netsh ran, so
                // the next run from the same path skips registration.
                CGlobal.logAppend(sPmsLog, "Enregistre dans le FIREWALL - ok");
                CGlobal.logAppend(sPmsLog, "Enregistre FIREWALL dans PMSEDICDC.INI");

                CGlobal.WriteIni("FIREWALL", System.Windows.Forms.Application.ExecutablePath, "ENABLED", sPmsIni);
                CGlobal.logAppend(sPmsLog, "Enregistre FIREWALL dans PMSEDICDC.INI - ok");
            }

            CGlobal.logAppend(sPmsLog, "Lit les URL dans " + sPmsIni + " :");
            // True only for "1"; when set, the CLOTURE and ETATCLOTURE URLs also become mandatory
            // below.
            bVersionMIFADO  = CGlobal.ReadIni("URL", "VERSION_MIFADO", "0"  , sPmsIni) == "1";

            sUrlHAB         = CGlobal.ReadIni("URL", "HAB"        , ""   , sPmsIni);
            sUrlVRT         = CGlobal.ReadIni("URL", "VRT"        , ""   , sPmsIni);
            sUrlVRTMULTI    = CGlobal.ReadIni("URL", "VRTMULTI"   , ""   , sPmsIni);
            sUrlAO          = CGlobal.ReadIni("URL", "AO"         , ""   , sPmsIni);
            sUrlAVR         = CGlobal.ReadIni("URL", "AVR"        , ""   , sPmsIni);

            sUrlEXTRAIT     = CGlobal.ReadIni("URL", "EXTRAIT"    , ""   , sPmsIni);
            sUrlRMNIBAN     = CGlobal.ReadIni("URL", "RMNIBAN"    , ""   , sPmsIni);

            sUrlCLOTURE     = CGlobal.ReadIni("URL", "CLOTURE"    , ""   , sPmsIni);
            sUrlETATCLOTURE = CGlobal.ReadIni("URL", "ETATCLOTURE", ""   , sPmsIni);

            // Checked only later, once the client version is known, because VERIFIBAN is required
            // only for version 11.5.
            sUrlVERIFIBAN   = CGlobal.ReadIni("URL", "VERIFIBAN"  , ""   , sPmsIni);

            CGlobal.logAppend(sPmsLog, "HAB : " + sUrlHAB);
            CGlobal.logAppend(sPmsLog, "VRT : " + sUrlVRT);
            CGlobal.logAppend(sPmsLog, "VRTMULTI : " + sUrlVRTMULTI);
            CGlobal.logAppend(sPmsLog, "AO : " + sUrlAO);
            CGlobal.logAppend(sPmsLog, "AVR : " + sUrlAVR);
            CGlobal.logAppend(sPmsLog, "EXTRAIT : " + sUrlEXTRAIT);
            CGlobal.logAppend(sPmsLog, "RMNIBAN : " + sUrlRMNIBAN);
            CGlobal.logAppend(sPmsLog, "CLOTURE : " + sUrlCLOTURE);
            CGlobal.logAppend(sPmsLog, "ETATCLOTURE : " + sUrlETATCLOTURE);
            CGlobal.logAppend(sPmsLog, "VERIFIBAN : " + sUrlVERIFIBAN);

            // Vérifie les urls
            if (sUrlHAB == "") { MessageBox.Show("L'url du webservice HAB n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            // Each check stops at the first empty URL with a message box, so only one missing
            // setting is reported per run.
            if (sUrlVRT == "") { MessageBox.Show("L'url du webservice VRT n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            if (sUrlVRTMULTI == "") { MessageBox.Show("L'url du webservice VRTMULTI n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            if (sUrlAO == "") { MessageBox.Show("L'url du webservice AO n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            if (sUrlAVR == "") { MessageBox.Show("L'url du webservice AVR n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            if (sUrlEXTRAIT == "") { MessageBox.Show("L'url du webservice EXTRAIT n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            if (sUrlRMNIBAN == "") { MessageBox.Show("L'url du webservice RMNIBAN n'est pas définie !", "PmsEdiCdc - Paramètres invalides (" + sPmsIni + ")"); return; }

            if (bVersionMIFADO)
            {
                // These two URLs are required only when VERSION_MIFADO is on; otherwise they may
                // stay empty.
                if (sUrlCLOTURE == "") { MessageBox.Show("L'url du webservice CLOTURE n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
                if (sUrlETATCLOTURE == "") { MessageBox.Show("L'url du webservice ETATCLOTURE n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }
            }

            // The first argument must hold both the operation code and the client version id.
            if (cmdLineParams.Length < 1) { MessageBox.Show("Syntaxe requise :\nediExecute codeOperation+IdVersionClient,{filename}", "PmsEdiCdc - Paramètres invalides"); return; }

            // Uppercased once here, so every later comparison (codes, version suffixes, "DEMO")
            // works on uppercase text.
            sPmsCode = cmdLineParams[0].ToUpper();
            // A tab or a plus sign must separate the code from the version id; a bare code is
            // rejected.
            if ((sPmsCode.IndexOf("\t") < 0) && (sPmsCode.IndexOf("+") < 0))
            {
                MessageBox.Show("Syntaxe requise :\nediExecute codeOperation+IdVersionClient,{filename}", "PmsEdiCdc - Paramètres invalides"); return;
            }
            else
            {
                // A tab wins over a plus sign, and the split is at the first separator. Example:
                // "vrt+abc1.40" becomes code "VRT" and id "ABC1.40".
                if (sPmsCode.IndexOf("\t") >= 0) 
                {
                    sIdVersionClient = sPmsCode.Substring(sPmsCode.IndexOf("\t") + 1);
                    sPmsCode = sPmsCode.Substring(0, sPmsCode.IndexOf("\t"));
                }
                else
                {
                    sIdVersionClient = sPmsCode.Substring(sPmsCode.IndexOf("+") + 1);
                    sPmsCode = sPmsCode.Substring(0, sPmsCode.IndexOf("+"));
                }
                // A separator with nothing after it, such as "VRT+", leaves an empty id and is
                // rejected.
                if (sIdVersionClient == "")
                {
                    MessageBox.Show("Syntaxe requise :\nediExecute codeOperation+TAB+IdVersionClient,{filename}", "PmsEdiCdc - Paramètres invalides"); return;
                }
                else
                {
                    // Suffixes are tested in order and any id that matches none falls back to 8.4.
                    // Example: "ABC1.40" gives "10.0". "DEMO" maps to 11.5, so demo runs also need
                    // the VERIFIBAN URL.
                    if (sIdVersionClient.EndsWith("12.0")) sVersionCDC = "12.0";
                    else if (sIdVersionClient.EndsWith("1.55") || sIdVersionClient == "DEMO") sVersionCDC = "11.5";
                    else if (sIdVersionClient.EndsWith("1.50")) sVersionCDC = "11.0";
                    else if (sIdVersionClient.EndsWith("1.40")) sVersionCDC = "10.0";
                    else if (sIdVersionClient.EndsWith("1.30")) sVersionCDC = "9.0";
                    else if (sIdVersionClient.EndsWith("1.20")) sVersionCDC = "8.5";
                    else sVersionCDC = "8.4";
                }
                CGlobal.logAppend(sPmsLog, "");
                CGlobal.logAppend(sPmsLog, "IDVersionClient=" + sIdVersionClient);
                CGlobal.logAppend(sPmsLog, "CodeOp=" + sPmsCode);

                // Placed after version detection because only 11.5 depends on this URL.
                if ((sVersionCDC == "11.5") && (sUrlVERIFIBAN == "")) { MessageBox.Show("L'url du webservice VERIFIBAN n'est pas définie !", "PmsEdiCdc - Paramètres invalides"); return; }

                // The bare code is not in the allow-list below, so it is renamed to its 2007
                // variant before that check.
                if (sPmsCode == "VRTDEMERR2XML") sPmsCode = "VRTDEMERR2XML2007";

                if (sPmsCode == "VRTDEMERR2XML") sPmsCode = "VRTDEMERR2XML2007";

                // Allow-list of accepted codes; anything else stops with a list of codes.
                if ((sPmsCode != "VERIFIBAN")
                    && (sPmsCode != "MYKILL")
                    && (sPmsCode != "CLOTURE")
                    && (sPmsCode != "ETATCLOTURE")
                    && (sPmsCode != "INSPEC_TXT2XML")
                    && (sPmsCode != "TDB_TXT2XML")
                    && (sPmsCode != "TDBV1_TXT2XML")
                    && (sPmsCode != "STAT_TXT2XML")
                    && (sPmsCode != "PLANETE_CONFIG")
                    && (sPmsCode != "PLANETE_SEND")
                    && (sPmsCode != "RMNIBAN")
                    && (sPmsCode != "VRTDEMERR2XML2007")
                    && (sPmsCode != "VRTDEMERR2XML2008")
                    && (sPmsCode != "VRTDEMERR2XML2009")
                    && (sPmsCode != "VRTDEMDIR2TXT")
                    && (sPmsCode != "VRTDEMDIR2TXT2005")
                    && (sPmsCode != "VRTDEMDIR2TXT2007")
                    && (sPmsCode != "VRTDEMDIR2TXT2008")
                    && (sPmsCode != "VRTDEMDIR2TXT2009")
                    && (sPmsCode != "REFTYPE2INI")
                    && (sPmsCode != "REFTYPE2007_TO_INI")
                    && (sPmsCode != "REFTYPE2008_TO_INI")
                    && (sPmsCode != "REFTYPE2009_TO_INI")
                    && (sPmsCode != "VRTDEM2TXT")
                    && (sPmsCode != "VRTDEM2XML2007")
                    && (sPmsCode != "VRTDEM2XML2008")
                    && (sPmsCode != "VRTDEM2XML2009")
                    && (sPmsCode != "HAB")
                    && (sPmsCode != "VRT")
                    && (sPmsCode != "VERIFIBAN")
                    && (sPmsCode != "VRTMULTI")
                    && (sPmsCode != "AO")
                    && (sPmsCode != "EXTRAIT")
                    && (sPmsCode != "AUTHENTICATE"))
                {
                    MessageBox.Show("Codes autorisés :\nTDBV1_TXT2XML, TDB_TXT2XML, STAT_TXT2XML, PLANETE_CONFIG, PLANETE_SEND, RMNIBAN, HAB, VRT, VRTMULTI, AO, CLOTURE, ETATCLOTURE, VERIFIBAN, AUTHENTICATE, VRTDEM2XML, VRTDEM2TXT, VRTDEMERR2XML2007, VRTDEMERR2XML2008, VRTDEMERR2XML2009, REFTYPE2007_TO_INI, REFTYPE2008_TO_INI, REFTYPE2009_TO_INI\n\nCode demandé " + sPmsCode + " est inconnu !", "PmsEdiCdc - Paramètres invalides"); return;
                }

                // These codes take a file path as the second argument; apart from MYKILL, that
                // file must already exist.
                if ((sPmsCode == "MYKILL")
                    || (sPmsCode == "VERIFIBAN")
                    || (sPmsCode == "CLOTURE")
                    || (sPmsCode == "ETATCLOTURE")
                    || (sPmsCode == "INSPEC_TXT2XML")
                    || (sPmsCode == "TDBV1_TXT2XML")
                    || (sPmsCode == "TDB_TXT2XML")
                    || (sPmsCode == "STAT_TXT2XML")
                    || (sPmsCode == "PLANETE_CONFIG")
                    || (sPmsCode == "PLANETE_SEND")
                    || (sPmsCode == "RMNIBAN")
                    || (sPmsCode == "VRTDEMERR2XML")
                    || (sPmsCode == "VRTDEMERR2XML2007")
                    || (sPmsCode == "VRTDEMERR2XML2008")
                    || (sPmsCode == "VRTDEMERR2XML2009")
                    || (sPmsCode == "VRTDEMDIR2TXT")
                    || (sPmsCode == "VRTDEMDIR2TXT2005")
                    || (sPmsCode == "VRTDEMDIR2TXT2007")
                    || (sPmsCode == "VRTDEMDIR2TXT2008")
                    || (sPmsCode == "VRTDEMDIR2TXT2009")
                    || (sPmsCode == "VRTDEM2TXT")
                    || (sPmsCode == "VRTDEM2XML")
                    || (sPmsCode == "VRTDEM2XML2007")
                    || (sPmsCode == "VRTDEM2XML2008")
                    || (sPmsCode == "VRTDEM2XML2009")
                    || (sPmsCode == "VRT")
                    || (sPmsCode == "VRTMULTI")
                    || (sPmsCode == "AO")
                    || (sPmsCode == "EXTRAIT"))
                {
                    if (cmdLineParams.Length < 2) { MessageBox.Show("Syntaxe requise :\nediExecute " + sPmsCode + ",{filename}", "PmsEdiCdc - Paramètres invalides"); return; }
                    sFilename = cmdLineParams[1];

                    // MYKILL reads a path from the given file and deletes the file at that path,
                    // then ends without running any other operation.
                    if (sPmsCode == "MYKILL")
                    {
                        string sFieldTemporaire = "";
                        try
                        {
                            sFieldTemporaire = System.IO.File.ReadAllText(sFilename);
                        }
                        catch { }
                        // An unreadable or empty argument file leaves nothing to delete, and the
                        // program exits silently.
                        if (sFieldTemporaire != "")
                        {
                            if (System.IO.File.Exists(sFieldTemporaire))
                            {
                                try
                                {
                                    System.IO.File.Delete(sFieldTemporaire);
                                }
                                catch (Exception ex)
                                {
                                    // Failures are shown only when ECHO/MYKILL is "1"; otherwise
                                    // they are ignored.
                                    if (CGlobal.ReadIni("ECHO", "MYKILL", "", sPmsIni) == "1") MessageBox.Show("Le fichier : \r\n" + sFieldTemporaire + "\r\n\r\nn'a pas pu être supprimé pour la raison suivante :\r\n" + ex.Message, "Suppression impossible !");
                                }
                            }
                            else
                            {
                                if (CGlobal.ReadIni("ECHO", "MYKILL", "", sPmsIni) == "1") MessageBox.Show("Le fichier : \r\n" + sFieldTemporaire + "\r\n\r\nn'a pas pu être supprimé pour la raison suivante :\r\nFichier introuvable.", "Suppression impossible !");
                            }
                        }
                        // No message loop is running here, so the return is what actually ends
                        // Main.
                        System.Windows.Forms.Application.Exit();
                        return;
                    }
                    else if (!System.IO.File.Exists(sFilename)) { MessageBox.Show("Fichier introuvable :\n" + sFilename, "PmsEdiCdc - Paramètres invalides"); return; }
                }

                // Reached only after every syntax and file-existence check has passed.
                CGlobal.logAppend(sPmsLog, "La syntaxe de la commande est correcte.");
                CGlobal.logAppend(sPmsLog, "OPENTRUST : " + bOpenTrust.ToString());

                // RMNIBAN, TDBV1_TXT2XML, TDB_TXT2XML and STAT_TXT2XML run here only for real
                // clients; with id "DEMO" they fall through to the demo form branch below.
                if ((sPmsCode == "RMNIBAN") && (sIdVersionClient.ToUpper() != "DEMO"))
                {
                    execRMNIBAN(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if ((sPmsCode == "TDBV1_TXT2XML") && (sIdVersionClient.ToUpper() != "DEMO"))
                {
                    execTDBV1_TXT2XML(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if ((sPmsCode == "TDB_TXT2XML") && (sIdVersionClient.ToUpper() != "DEMO"))
                {
                    execTDB_TXT2XML(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "INSPEC_TXT2XML")
                {
                    // INSPEC_TXT2XML runs the same way for any client id, demo included.
                    execINSPEC_TXT2XML(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if ((sPmsCode == "STAT_TXT2XML") && (sIdVersionClient.ToUpper() != "DEMO"))
                {
                    execSTAT_TXT2XML(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "PLANETE_CONFIG")
                {
                    execPLANETE_CONFIG(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "PLANETE_SEND")
                {
                    CGlobal.logAppend(sPmsLog, "execPLANETE_SEND(" + sFilename + ")");
                    execPLANETE_SEND(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if ((sPmsCode == "REFTYPE2INI") || (sPmsCode == "REFTYPE2007_TO_INI"))
                {
                    execREFTYPE2007_TO_INI();
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "REFTYPE2008_TO_INI")
                {
                    execREFTYPE2008_TO_INI();
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "REFTYPE2009_TO_INI")
                {
                    execREFTYPE2009_TO_INI();
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "VRTDEMERR2XML2007")
                {
                    // Same value as the sFilename set during the file-existence check.
                    sFilename = cmdLineParams[1];
                    execVRTDEMERR2XML2007(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "VRTDEMERR2XML2008")
                {
                    sFilename = cmdLineParams[1];
                    execVRTDEMERR2XML2008(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if (sPmsCode == "VRTDEMERR2XML2009")
                {
                    sFilename = cmdLineParams[1];
                    execVRTDEMERR2XML2009(sFilename);
                    System.Windows.Forms.Application.Exit();
                }
                else if ((sPmsCode == "VRTDEMDIR2TXT")
                    || (sPmsCode == "VRTDEMDIR2TXT2005")
                    || (sPmsCode == "VRTDEMDIR2TXT2007")
                    || (sPmsCode == "VRTDEMDIR2TXT2008")
                    || (sPmsCode == "VRTDEMDIR2TXT2009"))
                {
                    // Stays empty for the bare VRTDEMDIR2TXT code; each suffixed code passes its
                    // year to execVRTDEM2TXT.
                    string sVersionVRT = "";
                    if (sPmsCode == "VRTDEMDIR2TXT2005") sVersionVRT = "2005";
                    if (sPmsCode == "VRTDEMDIR2TXT2007") sVersionVRT = "2007";
                    if (sPmsCode == "VRTDEMDIR2TXT2008") sVersionVRT = "2008";
                    if (sPmsCode == "VRTDEMDIR2TXT2009") sVersionVRT = "2009";

                    sFilename = cmdLineParams[1];

                    // For these codes the argument file is a control file: it gives the SOURCE and
                    // DESTINATION folders and receives the error list.
                    string sDIR_FROM = CGlobal.ReadIni("VRTDEMDIR2TXT", "SOURCE", "", sFilename).Trim();
                    string sDIR_TO   = CGlobal.ReadIni("VRTDEMDIR2TXT", "DESTINATION", "", sFilename).Trim();
                    int i;
                    int nErrPos = 0;
                    // Identical folders are skipped because the copy target would then be the
                    // source file itself, which the delete below would remove.
                    if ((sDIR_FROM != "") && (sDIR_TO != "") && (sDIR_FROM != sDIR_TO))
                    {
                        if (sDIR_FROM[sDIR_FROM.Length - 1] != '\\') sDIR_FROM += "\\";
                        if (sDIR_TO[sDIR_TO.Length - 1] != '\\') sDIR_TO += "\\";
                        // Only .XML files directly in the source folder are processed, in the
                        // order GetFiles returns them.
                        string[] tFiles = System.IO.Directory.GetFiles(sDIR_FROM, "*.XML");
                        for (i = 0; i < tFiles.GetLength(0); i++)
                        {
                            string s1 = tFiles[i];
                            // Keeps the file name and swaps the folder. Example: "C:\in\a.xml"
                            // with source "C:\in\" gives "C:\out\a.xml".
                            string s2 = sDIR_TO + tFiles[i].Substring(sDIR_FROM.Length);
                            // Each file is processed as a copy in the destination folder and that
                            // copy is deleted afterwards, so the source file stays in place.
                            System.IO.File.Copy(s1, s2, true);
                            bool b = execVRTDEM2TXT(s2, sVersionVRT);
                            try
                            {
                                System.IO.File.Delete(s2);
                            }
                            catch { }
                            // NERR is rewritten on every failure, so it ends as the failure count,
                            // with FILENAME1 through FILENAMEn naming them. Example: two failures
                            // leave NERR=2 plus FILENAME1 and FILENAME2.
                            if (!b)
                            {
                                nErrPos++;
                                CGlobal.WriteIni("ERR", "NERR", nErrPos.ToString(), sFilename);
                                CGlobal.WriteIni("ERR", "FILENAME" + nErrPos.ToString(), tFiles[i].Substring(sDIR_FROM.Length), sFilename);
                            }
                        }
                    }
                    System.Windows.Forms.Application.Exit();
                }

                else if ((sPmsCode == "VRTDEM2TXT")
                    || (sPmsCode == "VRTDEM2XML2007")
                    || (sPmsCode == "VRTDEM2XML2008")
                    || (sPmsCode == "VRTDEM2XML2009"))
                {
                    // Exactly one of these matches the code, and each reads the same second
                    // argument.
                    if (sPmsCode == "VRTDEM2XML2007") { sFilename = cmdLineParams[1]; execVRTDEM2XML2007(sFilename); }
                    if (sPmsCode == "VRTDEM2XML2008") { sFilename = cmdLineParams[1]; execVRTDEM2XML2008(sFilename); }
                    if (sPmsCode == "VRTDEM2XML2009") { sFilename = cmdLineParams[1]; execVRTDEM2XML2009(sFilename); }
                    if (sPmsCode == "VRTDEM2TXT") { sFilename = cmdLineParams[1]; execVRTDEM2TXT(sFilename); }
                    System.Windows.Forms.Application.Exit();
                }

                else
                {
                    // HAB and AUTHENTICATE are not in the file-existence list above, so their file
                    // argument is checked here.
                    if ((sPmsCode == "HAB") || (sPmsCode == "AUTHENTICATE"))
                    {
                        if (cmdLineParams.Length < 2) { MessageBox.Show("Syntaxe requise :\nediExecute " + sPmsCode + ",{filename}", "PmsEdiCdc - Paramètres invalides"); return; }
                        sFilename = cmdLineParams[1];

                        // HAB deletes any old result file so the reply is written into a fresh
                        // file; if it cannot be removed the run stops. AUTHENTICATE keeps its
                        // file.
                        if (sPmsCode != "AUTHENTICATE")
                        {
                            try
                            {
                                System.IO.File.Delete(sFilename);
                            }
                            catch { }
                            if (System.IO.File.Exists(sFilename)) { MessageBox.Show(sPmsCode + " : Impossible d'écraser " + sFilename, "PmsEdiCdc - Paramètres invalides"); return; }
                        }
                    }

                    sResult = "";
                    result = true;

                    if (result)
                    {
                        // Clears EXE keys left by an earlier run before the operation starts, so
                        // the caller never reads a stale result.
                        if (CGlobal.ReadIni("EXE", "EXERESULT", "", sFilename) != "") CGlobal.WriteIni("EXE", "EXERESULT", "", sFilename);
                        if (CGlobal.ReadIni("EXE", "EXEERR", "", sFilename) != "") CGlobal.WriteIni("EXE", "EXEERR", "", sFilename);
                        if (CGlobal.ReadIni("EXE", "ERRCLASS", "", sFilename) != "") CGlobal.WriteIni("EXE", "ERRCLASS", "", sFilename);

                        // Only these codes are simulated for the DEMO client; AUTHENTICATE still
                        // makes the real call and stores its result.
                        if ((sIdVersionClient.ToUpper() == "DEMO")
                            && ((sPmsCode == "VRT")
                                || (sPmsCode == "VRTMULTI")
                                || (sPmsCode == "AO")
                                || (sPmsCode == "CLOTURE")
                                || (sPmsCode == "ETATCLOTURE")
                                || (sPmsCode == "VERIFIBAN")
                                || (sPmsCode == "HAB")
                                || (sPmsCode == "AUTHENTICATE")
                                || (sPmsCode == "STAT_TXT2XML")
                                || (sPmsCode == "TDB_TXT2XML")
                                || (sPmsCode == "TDBV1_TXT2XML")
                                || (sPmsCode == "RMNIBAN")))
                        {
                            if (sPmsCode == "AUTHENTICATE")
                            {
                                sResult = realAuthenticate(sFilename, bOpenTrust);
                                CGlobal.WriteIni("EXE", "EXERESULT", sResult, sFilename);
                            }
                            else
                            {
                                frDEMO frDemo = new frDEMO(sPmsCode, sFilename);
                                // An empty operation label means the demo form has nothing to show
                                // for this code, so a warning is shown instead.
                                if (frDemo.lblOp.Text != "")
                                {
                                    // The screen form is shown modelessly first and the demo
                                    // dialog then runs modally on top; the dialog is disposed once
                                    // it closes.
                                    frDemo.frScreen.Show();
                                    frDemo.frScreen.Focus();
                                    frDemo.frScreen.Select();

                                    frDemo.ShowDialog();
                                    frDemo.BringToFront();
                                }
                                else
                                {
                                    MessageBox.Show("Cette opération ne peut pas être simulée !", "PMS EDI-CDCNet", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                                }
                                frDemo.Dispose();
                            }
                        }
                        else
                        {
                            // The per-operation log sits beside the argument file and is named
                            // after the code. Example: "C:\x\req.ini" with VRT gives
                            // "C:\x\VRT.log", cleared at each run.
                            sOperationLog = new System.IO.FileInfo(sFilename).Directory.FullName;
                            if (!sOperationLog.EndsWith("\\")) sOperationLog += "\\";
                            sOperationLog += sPmsCode + ".log";
                            CGlobal.logClear(sOperationLog);


                            // Each handler returns the text stored as EXERESULT; a code with no
                            // case here leaves it empty.
                            switch (sPmsCode)
                            {
                                case "HAB": sResult = execHabilitation(sFilename); break;
                                case "VRT": sResult = execValidation(sPmsCode, sFilename); break;
                                case "VRTMULTI": sResult = execValidation(sPmsCode, sFilename); break;
                                case "AO": sResult = execValidation(sPmsCode, sFilename); break;
                                case "AUTHENTICATE": sResult = realAuthenticate(sFilename, bOpenTrust); break;

                                case "EXTRAIT": sResult = execExtrait(sFilename); break;
                                case "ETATCLOTURE": sResult = execCloture(sPmsCode, sFilename); break;
                                case "CLOTURE": sResult = execCloture(sPmsCode, sFilename); break;

                                case "VERIFIBAN": sResult = execVerifIban(sFilename); break;
                            }
                            // For the listed codes, EXERESULT is left to their own handlers and is
                            // not overwritten here.
                            if ((sPmsCode != "TDB_TXT2XML")
                              && (sPmsCode != "TDBV1_TXT2XML")
                              && (sPmsCode != "RMNIBAN")
                              && (sPmsCode != "STAT_TXT2XML")
                              && (sPmsCode != "PLANETE_SEND"))
                            {
                                CGlobal.WriteIni("EXE", "EXERESULT", sResult, sFilename);
                            }
                        }
                    }
                    System.Windows.Forms.Application.Exit();
                    return;
                }
            }
        }

        /// <summary>
        /// sVersionCDC always holds one of the seven values set in Main, so one versioned handler
        /// runs; any other value would return an empty string.
        /// </summary>
        static string execHabilitation(string fNameResult)
        {
            string result = "";
            switch (sVersionCDC)
            {
                case "8.4":  result = execHabilitation84(fNameResult); break;
                case "8.5":  result = execHabilitation85(fNameResult); break;
                case "9.0":  result = execHabilitation90(fNameResult); break;
                case "10.0": result = execHabilitation100(fNameResult); break;
                case "11.0": result = execHabilitation11(fNameResult); break;
                case "11.5": result = execHabilitation115(fNameResult); break;
                case "12.0": result = execHabilitation120(fNameResult); break;
            }
            return result;
        }

        static string execHabilitation84(string fNameResult)
        {
            // Request, reply and service proxy; the header is filled by InitEntete84 before any
            // call.
            WebReference.tDEM tHAB = new WebReference.tDEM();
            WebReference.tMSG tHABMSG = new WebReference.tMSG();

            WebReference.bHabilitationBind ws = new WebReference.bHabilitationBind();
 
            ws.ENTETE = new WebReference.tENTETE();
            InitEntete84(ws.ENTETE);

            int i;
            string result = "";

            ws.Url = sUrlHAB;

            tHAB.INFODEM = new WebReference.tDEMINFODEM();
            tHAB.INFODEM.TYPEDEM = WebReference.tDEMINFODEMTYPEDEM.HAB;
            // The request carries type HAB, id Item10 and an empty key list.
            tHAB.INFODEM.IDDEM = WebReference.tDEMINFODEMIDDEM.Item10;

            tHAB.REFDEM = new WebReference.tDEMCLEDEM[] { };
            // Saves the request as XML next to the result file before the call, so a copy exists
            // even if the call fails.
            System.Xml.Serialization.XmlSerializer s = new System.Xml.Serialization.XmlSerializer(typeof(WebReference.tDEM));
            string fNameOut = fNameResult;
            // Only a ".TXT" ending (any case) is replaced. Example: "C:\d\hab.txt" gives
            // "C:\d\hab.xml", and "C:\d\hab.ini" gives "C:\d\hab.ini.xml"; FileMode.Create
            // overwrites an older copy.
            if (fNameOut.ToUpper().EndsWith(".TXT")) fNameOut = fNameOut.Substring(0, fNameOut.Length - 4);
            fNameOut += ".xml";
            System.IO.Stream stream = new System.IO.FileStream(fNameOut, System.IO.FileMode.Create);
            System.Xml.XmlWriter writer = new System.Xml.XmlTextWriter(stream, new System.Text.UTF8Encoding());
            s.Serialize(writer, tHAB);
            writer.Close();

            try
            {
                tHABMSG = ws.oHabilitation(tHAB);
                // Any message in the reply counts as OK, but only the first INFOMSG is written to
                // the MSG section.
                if (tHABMSG.INFOMSG.Length > 0)
                {
                    result = "OK";
                    string nomTypeMsg = tHABMSG.INFOMSG[0].TYPEMSG.ToString();
                    CGlobal.WriteIni("MSG", "TYPEMSG", nomTypeMsg, fNameResult);
                    CGlobal.WriteIni("MSG", "IDMSG", tHABMSG.INFOMSG[0].IDMSG, fNameResult);
                    CGlobal.WriteIni("MSG", "LIBMSG", tHABMSG.INFOMSG[0].LIBMSG + " - " + tHABMSG.INFOMSG[0].CPLMSG, fNameResult);
                    // Each REFMSG entry goes into a section named after the first message type,
                    // keyed by NOMCLEMSG; the string value is used when present, otherwise the
                    // integer.
                    for (i = 0; i < tHABMSG.REFMSG.Length; i++)
                    {
                        if (tHABMSG.REFMSG[i].VCLEMSG.Chaine != null) 
                            CGlobal.WriteIni(nomTypeMsg, tHABMSG.REFMSG[i].NOMCLEMSG.ToString(), tHABMSG.REFMSG[i].VCLEMSG.Chaine, fNameResult);
                        else
                            CGlobal.WriteIni(nomTypeMsg, tHABMSG.REFMSG[i].NOMCLEMSG.ToString(), tHABMSG.REFMSG[i].VCLEMSG.Entier.ToString(), fNameResult);
                    }
                }
                else
                {
                    // An empty reply is reported as ERR with ERRCLASS set to PmsEdiCdc, so the
                    // caller can tell it apart from an exception.
                    result = "ERR";
                    CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : Le message retourné par HAB est vide", fNameResult);
                    CGlobal.WriteIni("EXE", "ERRCLASS", "PmsEdiCdc", fNameResult);
                }
            }
            catch (Exception ex)
            {
                result = "ERR";
                // ERRCLASS gets a leading fragment of ex.ToString(), trimmed at the first carriage
                // return and then at the first space.
                string sClasse = ex.ToString();
                if (sClasse.IndexOf("\r") > 0) sClasse = sClasse.Substring(0, sClasse.IndexOf("\r") - 1);
                if (sClasse.IndexOf(" ") > 0) sClasse = sClasse.Substring(0, sClasse.IndexOf(" ") - 1);
                CGlobal.WriteIni("EXE", "ERRCLASS", sClasse, fNameResult);
                // When the message is exactly this fault name, the exception is cast to
                // SoapException and its detail text is reported instead of the message.
                if (ex.Message == "fr.icdc.edi.notaire.schema.faults.TErrMsgFaultInfo")
                {
                    string textResult = ((System.Web.Services.Protocols.SoapException)ex).Detail.InnerText;
                    CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + textResult, fNameResult);
                }
                else
                {
                    CGlobal.WriteIni("EXE", "EXEERR", "HABILITATION : " + ex.Message, fNameResult);
                }
            }
            // Written on every path, OK or ERR; Main writes the same returned value again.
            CGlobal.WriteIni("EXE", "EXERESULT", result, fNameResult);
            return result;
        }
   }
}
