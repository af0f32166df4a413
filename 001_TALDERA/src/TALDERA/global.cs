/*
 * Gathers the static helpers shared by the declaration screens in one class: progress windows,
 * input error and confirmation dialogs, amount, number and date conversion, schema validation and
 * XML serialization, and settings read and written through profile-string functions that
 * behave as the Windows API's.
 * Signing, sending, card checks, office code lookup and setup are each handed to an external
 * executable. One route builds a quoted command line and runs the tool through myShellExecute,
 * which talks to it through status and result files next to the executable. The other route,
 * chosen by bUseServiceRealExe, writes a request into a settings-style command file and runs
 * execServiceRealExe, which writes its outcome back into that file. Callers read an empty returned
 * string as success and any other text as a message to show. Shared state lives in static fields:
 * the data object set by setDataPMS, the cached tool folder, the progress form and its step
 * counter, and the rule texts loaded by RG_LoadTxt.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;

using System.Runtime.InteropServices;

using System.Xml;
using System.Xml.Serialization;
using System.Globalization;

namespace TALDERA
{
    /// <summary>
    /// All members are static, so each field is one process-wide value seen by every form that uses
    /// these helpers.
    /// </summary>
    public static class global
    {
        public static bool bRefresh = true;
        public static bool bRenumPCNOnly = false;
        public static string sVersionPDF = "";
        public static string sVersionXSD = "";
        public static string sVersionDLL = "2016";

        /// <summary>
        /// Progress form shared by both doProgress families; null means no window is open, and
        /// closing through either family disposes it and resets bProgress.
        /// </summary>
        public static fProgress fProgress = null;
        /// <summary>
        /// Gate for the percentage progress: while false, doProgress(double) only resets the step
        /// counter and shows nothing.
        /// </summary>
        public static bool bProgress = false;
        /// <summary>
        /// Divisor for the parameterless doProgress: the nth call reports n/14, e.g. the 7th call
        /// gives 0.5, shown as 50 %.
        /// </summary>
        private static int nMaxStep = 14;
        private static int nStep = 0;

        /// <summary>
        /// Rule texts indexed by rule number, filled by RG_LoadTxt from lines like RGn=text and
        /// read by RG_GetTxt; slots with no line stay empty strings, and a rule number of 100 or
        /// more does not fit the array.
        /// </summary>
        public static string[] RG = new string[100];
        public static bool bIgnoreCptAdd = false;

        /// <summary>
        /// Declaration data set through setDataPMS; prcW and GetFieldValue need it set before use,
        /// while getOfficeCodesLORROZA checks it for null.
        /// </summary>
        public static cDataPMS data = null;

        /// <summary>
        /// Reads one key from a settings file; lpDefault is copied when the key or section is
        /// missing, and the value is cut to nSize characters. ReadIni wraps it. Sections and keys
        /// are matched without regard to case, and the first matching key wins.
        /// </summary>
        public static int GetPrivateProfileString(string lpApplicationName, string lpKeyName,
           string lpDefault, System.Text.StringBuilder lpReturnedString, int nSize, string lpFileName)
        {
            string sValue = lpDefault ?? "", sSection = null;
            string[] lines = File.Exists(lpFileName) ? File.ReadAllLines(lpFileName) : new string[0];
            foreach (string sLine in lines)
            {
                string s = sLine.Trim();
                if (s.StartsWith("[") && s.EndsWith("]")) sSection = s.Substring(1, s.Length - 2).Trim();
                else if (s.Contains("=") && string.Equals(sSection, lpApplicationName, StringComparison.OrdinalIgnoreCase)
                    && string.Equals(s.Substring(0, s.IndexOf('=')).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase))
                {
                    sValue = s.Substring(s.IndexOf('=') + 1).Trim();
                    break;
                }
            }
            if (sValue.Length > nSize - 1) sValue = sValue.Substring(0, nSize - 1);
            lpReturnedString.Append(sValue);
            return sValue.Length;
        }

        /// <summary>
        /// Writes or replaces one key, creating the section and the file as needed; WriteIni wraps
        /// it.
        /// </summary>
        public static int WritePrivateProfileString(string lpApplicationName, string lpKeyName,
           string lpszString, string lpFileName)
        {
            List<string> lines = new List<string>(File.Exists(lpFileName) ? File.ReadAllLines(lpFileName) : new string[0]);
            int iSection = -1, iEnd = lines.Count, iKey = -1;
            for (int i = 0; i < lines.Count && iKey < 0; i++)
            {
                string s = lines[i].Trim();
                if (s.StartsWith("[") && s.EndsWith("]"))
                {
                    if (iSection >= 0) { iEnd = i; break; }
                    if (string.Equals(s.Substring(1, s.Length - 2).Trim(), lpApplicationName, StringComparison.OrdinalIgnoreCase)) iSection = i;
                }
                else if (iSection >= 0 && s.Contains("=") && string.Equals(s.Substring(0, s.IndexOf('=')).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase))
                    iKey = i;
            }
            if (iSection < 0) { lines.Add("[" + lpApplicationName + "]"); iEnd = lines.Count; }
            if (iKey >= 0) lines[iKey] = lpKeyName + "=" + lpszString;
            else lines.Insert(iEnd, lpKeyName + "=" + lpszString);
            File.WriteAllLines(lpFileName, lines.ToArray());
            return 1;
        }

        /// <summary>
        /// Scale factor of the page control relative to a 966-pixel reference width, e.g. a width
        /// of 1449 gives 1.5; every link from data down to ucPageUn1 must be set.
        /// </summary>
        public static double prcW()
        {
            return data.AppDAP.fDAP.ucPageUn1.Width / 966.0;
        }

        #region helpers diverses

        /// <summary>
        /// Accepts whatever Convert.ToDateTime parses under the current culture, and any exception
        /// means not a date. A null string converts to DateTime.MinValue without throwing, so it is
        /// reported as a date.
        /// </summary>
        public static bool isDate(string s)
        {
            bool isDate = true;
            try
            {
                DateTime dt = Convert.ToDateTime(s);            
            }
            catch
            {
                isDate = false;            
            }
            return isDate;
        }

        /// <summary>
        /// Scales a 96-dpi measure to the control's horizontal dpi, e.g. 10 at 144 dpi gives 15.
        /// </summary>
        public static float convertToDisplaySize(Control c, float x)
        {
            float dx, dy;
            System.Drawing.Graphics g = c.CreateGraphics();
            dx = g.DpiX;
            dy = g.DpiY;
            return (float)x * (float)dx / 96;
        }

        /// <summary>
        /// Divides each font size by the horizontal dpi over 96, e.g. at 120 dpi a 12-point font
        /// becomes 9.6 points. With bContainer false only c changes; with true only its descendants
        /// change, depth first, and c keeps its own font. The division is applied on every call, so
        /// two calls on the same controls shrink their fonts twice.
        /// </summary>
        public static void adjustFontSize(Control c, bool bContainer)
        {
            float dx, dy;

            System.Drawing.Graphics g = c.CreateGraphics();
            dx = g.DpiX;
            dy = g.DpiY;

            if (!bContainer)
                c.Font = new System.Drawing.Font(c.Font.FontFamily, (float)c.Font.Size / ((float)dx / 96.0f), c.Font.Style);
            else
            {
                for (int i = 0; i < c.Controls.Count; i++)
                {
                    c.Controls[i].Font = new System.Drawing.Font(c.Controls[i].Font.FontFamily,
                        (float)c.Controls[i].Font.Size / ((float)dx / 96.0f), c.Controls[i].Font.Style);
                    if (c.Controls[i].Controls != null && c.Controls[i].Controls.Count > 0)
                        adjustFontSize(c.Controls[i], true);
                }
            }
        }

        /// <summary>
        /// Copies the screen area covered by the control's form into a bitmap and returns an
        /// fCapture form of the same size and position with that image as background; the caller
        /// decides when to show it.
        /// </summary>
        public static fCapture CaptureScreen(Control whichControl)
        {
            System.Drawing.Rectangle s = new System.Drawing.Rectangle(whichControl.FindForm().Location, whichControl.FindForm().Size);

            System.Drawing.Bitmap smap = new System.Drawing.Bitmap(s.Width, s.Height);
            // The copy starts at the form's screen location, so whatever is visible over that
            // rectangle at this moment is captured, including other windows lying on top.
            // Under X11 only the part of the form that lies on the screen can be read back.
            System.Drawing.Rectangle r = System.Drawing.Rectangle.Intersect(s, Screen.PrimaryScreen.Bounds);
            if (r.Width > 0 && r.Height > 0) using (Graphics g = Graphics.FromImage(smap)) g.CopyFromScreen(r.Left, r.Top, r.Left - s.Left, r.Top - s.Top, r.Size);


            fCapture f = new fCapture();

            f.BackgroundImage = smap;
            f.StartPosition = FormStartPosition.Manual;

            f.Size = whichControl.FindForm().Size;
            f.Location = whichControl.FindForm().Location;

            return f;
        }

        /// <summary>
        /// Text and title travel together, split on a tab: "Montant invalide\t - page 2" shows
        /// "Montant invalide" under the title "Erreur de saisie - page 2", with no separator added
        /// between them. A null whichControl skips the border reset and repaint.
        /// </summary>
        public static void ErreurSaisie(string sErr, Control whichControl)
        {
            string sTitle = "Erreur de saisie";

            string s = sErr;
            string[] sTabErr = s.Split('\t');
            if (sTabErr.GetLength(0) > 1)
                sTitle += sTabErr[1];

            MessageBox.Show(sTabErr[0], sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error);

            if (whichControl != null)
            {
                // Clears the highlight borders of the other field controls beside whichControl,
                // then repaints the form; whichControl needs a parent.
                SuppressBorder(whichControl);

                whichControl.FindForm().Refresh();
            }
        }

        public static void setDataPMS(cDataPMS dataPMS)
        {
            data = dataPMS;
        }

        public static string GetFieldValue(string sCodeChamp)
        {
            return data.GetFieldValue(sCodeChamp);
        }

        /// <summary>
        /// Each call advances one step of nMaxStep; the counter is reset by doProgress(-1) and
        /// whenever doProgress(double) runs with bProgress false.
        /// </summary>
        public static void doProgress()
        {
            nStep++;

            doProgress((double)nStep / (double)nMaxStep);
        }

        public static void doProgress(string sTitre, string s)
        {
            doProgress(sTitre, s, true);
        }
        /// <summary>
        /// Text-only progress window: a null title or text closes and disposes the form; anything
        /// else creates the form if needed and shows s centred with the percentage bar hidden.
        /// Title and TopMost are set only when the form is created, so later calls keep the first
        /// title.
        /// </summary>
        public static void doProgress(string sTitre, string s, bool bTopMost)
        {
            if (s == null || sTitre == null)
            {
                if (fProgress != null)
                {
                    fProgress.Close();
                    fProgress.Dispose();
                    fProgress = null;
                    bProgress = false;
                }
            }
            else
            {
                if (fProgress == null)
                {
                    fProgress = new fProgress();

                    fProgress.lblTitre.Text = sTitre;

                    fProgress.TopMost = bTopMost;
                }

                fProgress.lblPrc.Text = "";
                fProgress.progressBar1.Visible = false;

                fProgress.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
                fProgress.label1.Text = s;
                // Centres the label vertically: top = (form height - label height) / 2, e.g. 200
                // and 40 give 80.
                fProgress.label1.Location = new System.Drawing.Point(fProgress.label1.Left, (fProgress.Height - fProgress.label1.Height) / 2);

                if (!fProgress.Visible)
                    fProgress.Show();

                // Spins for 50 ms repainting the form so the text is drawn even when the caller
                // keeps the UI thread busy right afterwards.
                DateTime t = DateTime.Now.AddMilliseconds(50);
                while (DateTime.Now < t)
                {
                    fProgress.Refresh();
                    fProgress.BringToFront();
                    fProgress.label1.Refresh();
                }
            }
        }

        public static void PlaneteConfig(string fNameTxt)
        {
        }

        /// <summary>
        /// Gets the office's own code and its list of codes for a CRPCEN number and the sDEB to
        /// sFIN range. An empty return means success; otherwise the tool's output is returned as
        /// the message. Both ref strings are cleared first, so they stay empty on failure.
        /// </summary>
        public static string getOfficeCodesLORROZA(string sCRPCEN, string sDEB, string sFIN, ref string sListLORROZA, ref string sLORROZAOffice)
        {
            string sRes = "";

            sListLORROZA = "";
            sLORROZAOffice = "";

            // A DAP_CRPCEN_GETOFFICE entry in TALDERA.ini replaces the number passed in, and the
            // user is told which number is used; the sentinel "***" means there is no entry.
            if (ReadIni("PARAM", "DAP_CRPCEN_GETOFFICE", "***", "TALDERA.ini").ToUpper() != "***")
            {
                sCRPCEN = ReadIni("PARAM", "DAP_CRPCEN_GETOFFICE", "***", "TALDERA.ini").ToUpper();

                if (data != null)
                    MessageBox.Show("Le numéro CRPCEN fourni au WS du FICEN afin d'obtenir les codes LORROZA de l'office est " + sCRPCEN +
                        " et non " + data.GetFieldValue("codeOfficeCRPCEN") + " en raison de la précence de DAP_CRPCEN_GETOFFICE="+sCRPCEN+" dans TALDERA.INI.",
                        "Interrogation WS-FICEN", MessageBoxButtons.OK, MessageBoxIcon.Information);
                else
                    MessageBox.Show("Le numéro CRPCEN fourni au WS du FICEN afin d'obtenir les codes LORROZA de l'office est " + sCRPCEN + " en raison de la précence de DAP_CRPCEN_GETOFFICE=" + sCRPCEN + " dans TALDERA.INI.",
                        "Interrogation WS-FICEN", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }

            // With no DAP_GETOFFICECODESCSN entry the external tool is asked; with one, its value
            // is taken as the answer and no tool is run.
            if (ReadIni("PARAM", "DAP_GETOFFICECODESCSN", "", "TALDERA.ini").ToUpper() == "")
            {
                if (sPlaneteCommandPath == "")
                    sPlaneteCommandPath = PlaneteCommandGetPath();

                string sPlaneteCmdPathFileName = sPlaneteCommandPath + "PlaneteCommand.exe";

                // Left-pads with zeros to at least six characters: "1234" becomes "001234", and
                // longer numbers are kept as they are.
                while (sCRPCEN.Length < 6)
                    sCRPCEN = "0" + sCRPCEN;

                string officeNPort = ReadIni("PARAM", "FICENWS_OFFICEPORT", sUrl_Default_wsFicen_officePort, "TALDERA.ini");

                // Every argument except the command word and the number is wrapped in double
                // quotes (char 34), so paths and dates containing spaces stay one argument.
                string cmdLineArg = "GETOFFICECODESCSN " + sCRPCEN + " " + 
                    Convert.ToChar(34).ToString() + sDEB + Convert.ToChar(34).ToString() + " " +
                    Convert.ToChar(34).ToString() + sFIN + Convert.ToChar(34).ToString() + " " +
                    Convert.ToChar(34).ToString() + officeNPort + Convert.ToChar(34).ToString();

                string sCommandName = "PlaneteCommand";

                sRes = myShellExecute(sCommandName, sPlaneteCmdPathFileName, cmdLineArg);

                // Expected answer: "LORROZA_LIST", the padded number, "=", a six-character office
                // code, one separator and the list. With number 001234,
                // "LORROZA_LIST001234=ABCDEF;X;Y" gives office ABCDEF and list X;Y, since 12 + 6 + 1
                // = 19 characters come before the code.
                if (sRes.StartsWith("LORROZA_LIST" + sCRPCEN + "="))
                {
                    sLORROZAOffice = sRes.Substring(13 + sCRPCEN.Length, 6);
                    try
                    {
                        // An answer that stops right after the code throws here and leaves
                        // sListLORROZA empty while the office code is kept.
                        sListLORROZA = sRes.Substring(13 + sCRPCEN.Length + 7);
                    }
                    catch
                    {
                    }

                    sRes = "";
                }

                // Resetting the cached folder makes the next call resolve it again from
                // TALDERA.ini.
                sPlaneteCommandPath = "";
            }
            else
            {
                // Override format, upper-cased: a six-character office code, one separator
                // character, then the list, e.g. ABCDEF;X,Y. A value of six characters leaves the
                // list empty; a shorter value leaves both parts empty.
                string sEntryVal = ReadIni("PARAM", "DAP_GETOFFICECODESCSN", "", "TALDERA.ini").ToUpper();
                try
                {
                    sLORROZAOffice = sEntryVal.Substring(0, 6);
                    sListLORROZA = sEntryVal.Substring(7);
                }
                catch
                {
                }

                MessageBox.Show("sListLORROZA=" + sListLORROZA);
            }
            return sRes;
        }

        /// <summary>
        /// Runs the file-based route's executable from a request stored in a command file and
        /// reports back into that same file. Inputs come from section DEM (executable, exchange
        /// folder, source file, flow id, ids, window position); the outcome goes to section EXE,
        /// where EXERESULT is OK or ERR and EXEERR holds the message, and on success DEM uniqueID
        /// holds the result. Each step runs only while bError is false, so the message of the first
        /// failure is the one written. Messages use §§ as a paragraph break.
        /// </summary>
        static public void execServiceRealExe(string fNameTxt)
        {
            string sUniqueID = "";

            string sDirEchange = ReadIni("DEM", "DIR_ECHANGE", @"C:\tmp", fNameTxt).Trim();
            string sExeProg = ReadIni("DEM", "ENVOI_EXE", @"C:\JurisFR\JCA\Anx\#DLL\API-REST\ServiceReal.exe", fNameTxt);
            string sExeProgName = new FileInfo(sExeProg).Name;

            // Progress window shown only when SHOW_SERVICEREAL.EXE is 1; it is closed at the end
            // in every case.
            frProcessing f = new frProcessing("API REST", "Exécution de '"+ 
                sExeProgName+"' en cours...");

            string sFileXMLIn = ReadIni("DEM", "SOURCE", "", fNameTxt);
            string sFileXMLToSend = ReadIni("DEM", "ENVOI_ALLER", "WebAller.txt", fNameTxt);
            string sFileXMLRetour = ReadIni("DEM", "ENVOI_RETOUR", "WebRetour.txt", fNameTxt);
            // The sender account id is passed with every "not_" removed.
            string sSendersAccID = ReadIni("DEM", "FROM", "", fNameTxt).Replace("not_", "");
            string sManufacturerID = ReadIni("DEM", "MANUFACTURERID", "", fNameTxt);
            string sCRPCEN = ReadIni("DEM", "CRPCEN", "", fNameTxt);
            string sOfficeN = ReadIni("DEM", "OFFICE_N", "", fNameTxt);
            bool bShowUniversalWin = ReadIni("DEM", "SHOW_SERVICEREAL.EXE", "", fNameTxt).Trim() == "1";

            int iParentTop = StringToLong(ReadIni("DEM", "PARENT_TOP", "0", fNameTxt).Trim());
            int iParentLeft = StringToLong(ReadIni("DEM", "PARENT_LEFT", "0", fNameTxt).Trim());
            int iParentHeight = StringToLong(ReadIni("DEM", "PARENT_HEIGHT", "0", fNameTxt).Trim());
            int iParentWidth = StringToLong(ReadIni("DEM", "PARENT_WIDTH", "0", fNameTxt).Trim());

            // Appended to errors found before launching; it starts with the §§ paragraph marker.
            string sNotRun = "§§L'execution de " + sExeProgName + " n'a dès lors pas été tentée.";

            string sflowIdArg = "";
            FileInfo fi = null;
            string sFlowId = ReadIni("DEM", "FLOWID", "", fNameTxt);

            bool bError = false;
            string sDisplayError = "";
            string sOutFileName = "";
            
            if (!bError)
            {
                if (!File.Exists(sExeProg))
                {
                    bError = true;
                    sDisplayError = sExeProg + " n'existe pas !" + sNotRun;
                }
            }

            if (!bError)
            {
                // The signing flow works on the source file in place; every other flow sends a
                // copy through the exchange folder.
                if (sFlowId != "SIGNEFICHIERCOMPTA")
                {
                    // A trailing backslash is added so the file names below can be appended
                    // directly.
                    if (!sDirEchange.EndsWith(@"\")) sDirEchange += @"\";

                    if (!Directory.Exists(sDirEchange))
                    {
                        try
                        {
                            Directory.CreateDirectory(sDirEchange);
                        }
                        catch (Exception e)
                        {
                            bError = true;
                            sDisplayError = "Création du répertoire d'échange impossible (" + sDirEchange + ") - " + e.Message + sNotRun;
                        }
                    }

                    if (!bError)
                    {
                        sFileXMLToSend = sDirEchange + sFileXMLToSend;
                        sFileXMLRetour = sDirEchange + sFileXMLRetour;

                        if (!bError)
                        {
                            // A return file left from an earlier run is deleted first, so its
                            // presence after the run shows this run wrote it. A delete that throws
                            // and a file that is still there afterwards are both errors.
                            if (File.Exists(sFileXMLRetour))
                            {
                                try
                                {
                                    File.Delete(sFileXMLRetour);
                                }
                                catch (Exception e)
                                {
                                    bError = true;
                                    sDisplayError = "Impossible de supprimer '" + sFileXMLRetour +
                                        "' existant préalablement à l'envoi par " + new FileInfo(sExeProg).Name + " - " + e.Message + sNotRun;
                                }

                                if (File.Exists(sFileXMLRetour))
                                {
                                    bError = true;
                                    sDisplayError = "Impossible de supprimer '" + sFileXMLRetour +
                                        "' existant préalablement à l'envoi par " + new FileInfo(sExeProg).Name + sNotRun;
                                }
                            }
                        }
                    }

                    // Recopie l'XML à envoyer dans le rep tmp
                
                    if (!bError)
                    {
                        try
                        {
                            // Copies the source bytes unchanged into the outgoing file inside the
                            // exchange folder.
                            File.WriteAllBytes(sFileXMLToSend, File.ReadAllBytes(sFileXMLIn));
                        }
                        catch (Exception e)
                        {
                            bError = true;
                            sDisplayError = e.Message + sNotRun;
                        }
                    }

                }
            }

            if (!bError)
            {
                if (sFlowId == "SIGNEFICHIERCOMPTA")
                {
                    sflowIdArg = "SIGNEFICHIERCOMPTA";

                    if (File.Exists(sFileXMLIn))
                    {
                        fi = new FileInfo(sFileXMLIn);

                        // The signed file is expected next to the source with the S_ prefix that
                        // ServiceReal gives it, C:\d\dap.xml giving C:\d\S_dap.xml. Any older copy
                        // is deleted so that its presence after the run means a new signature.
                        // If the source does not exist, sOutFileName stays empty and the run ends
                        // with the not-signed error.
                        sOutFileName = fi.FullName.Replace(fi.Name, "S_" + fi.Name);

                        if (File.Exists(sOutFileName))
                        {
                            try
                            {
                                File.Delete(sOutFileName);
                            }
                            catch (Exception e)
                            {
                                bError = true;
                                sDisplayError = "Impossible de supprimer " + sOutFileName +
                                    " préexistant avant la signature." + sNotRun;
                            }
                        }
                    }
                }
                else
                {
                    // Maps each supported request flow id to the tool's own command word; any
                    // other id leaves sflowIdArg empty and becomes an error.
                    if (sFlowId == "FICEN_TB_V2_REQ")
                        sflowIdArg = "TABLEAUDEBORD";

                    if (sFlowId == "FICEN_ESTA_REQ")
                        sflowIdArg = "ETATSTAT";

                    if (sFlowId == "FICEN_DAP_REQ")
                    {
                        sflowIdArg = "DAP";
                    }
                }

                if (sflowIdArg == "")
                {
                    bError = true;
                    sDisplayError = "La commande '" + sFlowId + "' n'est pas prise en charge par 'TALDERA.execServiceRealExe'.";
                }
            }

            if (!bError)
            {
                Process pr = new Process();
                pr.StartInfo.FileName = sExeProg;
                pr.StartInfo.UseShellExecute = true;
                pr.StartInfo.Verb = "OPEN";

                // Arguments form one pipe-separated string: for signing, the flow, office number,
                // source path and fixed trailing fields; otherwise the flow, manufacturer id and
                // sender id.
                if (sflowIdArg == "SIGNEFICHIERCOMPTA")
                    pr.StartInfo.Arguments = sflowIdArg + "|" + sOfficeN + "|" + sFileXMLIn + "|FRANCE|ORMES|45140";
                else
                    pr.StartInfo.Arguments = sflowIdArg + "|" + sManufacturerID + "|" + sSendersAccID;

                pr.StartInfo.CreateNoWindow = true;

                // Places the progress window at PARENT_TOP and PARENT_LEFT; the width is applied
                // only when positive.
                f.Top = iParentTop;
                f.Left = iParentLeft;
                if (iParentWidth > 0)
                    f.Width = iParentWidth;

                if (bShowUniversalWin)
                    f.Show();

                f.Refresh();

                try
                {
                    pr.Start();

                    // Waits for the executable to exit, pumping window messages so the UI keeps
                    // repainting; there is no time limit.
                    while (!pr.HasExited)
                        Application.DoEvents();

                }
                catch (Exception e)
                {
                    bError = true;
                    sDisplayError = sExeProgName + " n'a pas pu être exécuté - Process.Start(" +
                        pr.StartInfo.FileName + ") a déclenché l'erreur suivante :  " + e.Message;
                }
            }

            if (!bError)
            {
                // Signing succeeds only if the s_ file now exists, and its path becomes the
                // result; other flows need a readable, non-empty return file.
                if (sflowIdArg == "SIGNEFICHIERCOMPTA")
                {
                    if (!File.Exists(sOutFileName))
                    {
                        bError = true;
                        sDisplayError = "Le fichier n'a pas été signé.";
                    }
                    else
                        sUniqueID = sOutFileName;
                }
                else
                {
                    if (!File.Exists(sFileXMLRetour))
                    {
                        bError = true;
                        sDisplayError = "L'éxécution de " + sExeProgName + " s'est achevée sans erreur, mais " +
                            sFileXMLRetour + " n'existe pas.";
                    }
                    else
                    {
                        string[] stabLines = new string[0];

                        try
                        {
                            // The return file is read as UTF-7.
                            stabLines = File.ReadAllLines(sFileXMLRetour, Encoding.UTF7);
                        }
                        catch (Exception e)
                        {
                            bError = true;
                            sDisplayError = "L'éxécution de " + sExeProgName + " s'est achevée sans erreur, mais " +
                            sFileXMLRetour + " ne peut pas être lu (" + e.Message + ")";
                        }

                        if (!bError)
                        {
                            if (stabLines.Length > 0)
                            {
                                // A first line containing ERREUR in any case is an error, combined
                                // with the second line when there is one; any other first line is
                                // the result id.
                                if (stabLines[0].ToUpper().Contains("ERREUR"))
                                {
                                    bError = true;
                                    sDisplayError = stabLines[0];
                                    if (stabLines.Length > 1)
                                        sDisplayError = "L'éxécution de " + sExeProgName + 
                                            " s'est correctement achevée mais a retourné l'erreur suivante :§§" +
                                            sDisplayError + " - " + stabLines[1];
                                }
                                else
                                {
                                    sUniqueID = stabLines[0];
                                }
                            }
                            else
                            {
                                bError = true;
                                sDisplayError = "L'éxécution de " + sExeProgName + " s'est achevée sans erreur, mais " +
                                    sFileXMLRetour + " est vide.";
                            }
                        }
                    }
                }
            }

            // EXERESULT, EXEERR and ERRCLASS are rewritten on every run, while uniqueID is written
            // only on success.
            if (bError)
            {
                WriteIni("EXE", "EXERESULT", "ERR", fNameTxt);
                WriteIni("EXE", "EXEERR", sDisplayError, fNameTxt);
                WriteIni("EXE", "ERRCLASS", "", fNameTxt);
            }
            else
            {
                WriteIni("DEM", "uniqueID", sUniqueID, fNameTxt);

                WriteIni("EXE", "EXERESULT", "OK", fNameTxt);
                WriteIni("EXE", "EXEERR", "", fNameTxt);
                WriteIni("EXE", "ERRCLASS", "", fNameTxt);
            }

            f.Close();
        }

        /// <summary>
        /// Sends a declaration file by one of two routes and returns "" on success or the error
        /// text, setting sIDPlanete to the transmission id. The command file of the file-based
        /// route is named after the XML with its extension replaced: C:\d\dap.xml gives
        /// C:\d\dap-cmd.txt.
        /// </summary>
        public static string PlaneteSendTo(string sFileXML, string sCRPCEN, bool bDEMO, ref string sIDPlanete)
        {
            string sRes = "";

            // Flow version string sent with the request: the command-line route changes it when
            // TP.on is missing, and the file-based route replaces it with DEMO in demo mode.
            string sModeTest = "pms#JCA-WIN/EDI#V1.31";

            bool bPartialActivation = false;

            FileInfo f = new FileInfo(sFileXML);

            string sRetourDemo = f.FullName.Replace(f.Extension, "-cmd.txt");

            bPartialActivation = false;

            string sErr = "";

            if (bPartialActivation)
            {
                sIDPlanete = "";
                sErr = "Cette version ne permet pas d'envoyer (version de test).";

                WriteIni("EXE", "EXERESULT", "ERR", sRetourDemo);
                WriteIni("EXE", "EXEERR", sErr, sRetourDemo);

                sIDPlanete = "";
                return sErr;
            }
            else if(bUseServiceRealExe)
            {
                if (bDEMO) sModeTest = "DEMO";

                WriteIni("DEM", "DIR_ECHANGE", sServiceReal_dirEchange, sRetourDemo);
                WriteIni("DEM", "ENVOI_EXE", sServiceReal_exeFullPath, sRetourDemo);
                WriteIni("DEM", "SOURCE", sFileXML, sRetourDemo);
                WriteIni("DEM", "MANUFACTURERID", sModeTest, sRetourDemo);
                WriteIni("DEM", "FROM", sCRPCEN, sRetourDemo);
                string sShow = "0";
                if (bShowServiceRealExe) sShow="1";
                WriteIni("DEM", "SHOW_SERVICEREAL.EXE", sShow, sRetourDemo);
                WriteIni("DEM", "PARENT_TOP", "0", sRetourDemo);
                WriteIni("DEM", "PARENT_LEFT", "0", sRetourDemo);
                WriteIni("DEM", "PARENT_HEIGHT", "0", sRetourDemo);
                WriteIni("DEM", "PARENT_WIDTH", "0", sRetourDemo);

                // The whole request is written before the run, because execServiceRealExe reads
                // everything from this file and writes its result back into it.
                WriteIni("DEM", "FLOWID", "FICEN_DAP_REQ", sRetourDemo);

                execServiceRealExe(sRetourDemo);

                // In demo mode the run counts as successful whatever EXERESULT says: the error
                // stays empty and the id is whatever uniqueID holds.
                if (ReadIni("EXE", "EXERESULT", "", sRetourDemo) == "OK" || bDEMO)
                {
                    sIDPlanete = ReadIni("DEM", "uniqueID", "", sRetourDemo);
                    sErr = "";
                }
                else
                {
                    sIDPlanete = "";
                    sErr = ReadIni("EXE", "EXEERR", "", sRetourDemo);
                }

                // Turns each §§ marker into a blank line for display.
                return sErr.Replace("§§", "\r\n\r\n");
            }
            else 
            {
                // The flow version depends on whether a TP.on file exists in the application
                // folder.
                string sCheminExe = Path.Combine(Application.StartupPath, "TP.on");

                if (!File.Exists(sCheminExe)) sModeTest = "pms#JCA-ICA-WIN/OT#V2.0";
                if (sPlaneteCommandPath == "")
                    sPlaneteCommandPath = PlaneteCommandGetPath();

                string sFileXML2 = sFileXML;

                string sPlaneteCmdPathFileName = sPlaneteCommandPath + "PlaneteCommand.exe";
                string sCommandName = "PlaneteCommand";

                // Command word and number, then five quoted fields: XML path, flow id, provider,
                // flow version and provider again, in the order the trailing comments give.
                string cmdLineArg = "PLANETE_SEND " + sCRPCEN + " " +
                    Convert.ToChar(34).ToString() + sFileXML + Convert.ToChar(34).ToString() + " " +      // pathToXML
                    Convert.ToChar(34).ToString() + "FICEN_DAP_V2_REQ" + Convert.ToChar(34).ToString() + " " +          // flowId
                    Convert.ToChar(34).ToString() + "dap" + Convert.ToChar(34).ToString() + " " +                    // formalismeProvider
                    Convert.ToChar(34).ToString() + sModeTest + Convert.ToChar(34).ToString() + " " +          // flowVersion
                    Convert.ToChar(34).ToString() + "dap" + Convert.ToChar(34).ToString();                          // formalismeProvider

                sRes = myShellExecute(sCommandName, sPlaneteCmdPathFileName, cmdLineArg);

                // The tool answers ID_PLANETE= followed by the id, and the 11-character prefix is
                // cut, so ID_PLANETE=ABC gives ABC; any other answer is returned as the error.
                if (sRes.StartsWith("ID_PLANETE="))
                {
                    sIDPlanete = sRes.Substring(11);
                    sRes = "";
                } 
                sPlaneteCommandPath = "";

                return sRes;
            }
        }

        /// <summary>
        /// Resolves the folder of the external command tool, always ending in a backslash. The
        /// default is the folder of this assembly; a PLANETECOMMAND_PATH entry in TALDERA.ini
        /// replaces it, but only if every file from PlaneteCommandGetDependencies is present there.
        /// Otherwise the missing files are listed in a warning and the default is returned.
        /// </summary>
        public static string PlaneteCommandGetPath()
        {
            FileInfo f = new FileInfo(Assembly.GetExecutingAssembly().Location);
            string sDefPath = f.DirectoryName;
            if (!sDefPath.EndsWith(@"\"))
                sDefPath += @"\";

            string sRes = ReadIni("PARAM", "PLANETECOMMAND_PATH", sDefPath, "TALDERA.ini");
                
            if (!sRes.EndsWith(@"\"))
                sRes += @"\";

            // An entry equal to the default needs no check; the comparison is exact, so the same
            // folder spelled with other letter case is still checked.
            if (sRes != sDefPath)
            {
                string[] stabFiles = PlaneteCommandGetDependencies();
                string sErr = "";
                for (int i = 0; i < stabFiles.GetLength(0); i++)
                {
                    if (!File.Exists(sRes + stabFiles[i]))
                    {
                        if (sErr != "")
                            sErr += ",\r\n";
                        sErr += "- " + sRes + stabFiles[i];
                    }
                }

                if (sErr != "")
                    sErr += ".\r\n";

                if (sErr != "")
                {
                    MessageBox.Show("Le(s) fichier(s) ci-dessous est (sont) absent(s) de l'emplacement spécifié dans TALDERA.INI :\r\n\r\n" +
                        sErr+"\r\nLe chemin par défault de l'assembly TALDERA.DLL \r\n'"+sDefPath+"'\r\n sera utilisé, comme d'habitude.",
                        "Relocalisation de PlaneteCommand.exe", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    sRes = sDefPath;
                }
            }
            return sRes;

        }

        /// <summary>
        /// Files that must all be present in an overriding tool folder; their order only sets the
        /// order of the warning list.
        /// </summary>
        public static string[] PlaneteCommandGetDependencies()
        {
            List<string> lst = new List<string>();

            lst.Add("PlaneteCommand.exe");
            lst.Add("PlaneteCommand.pdb");
            lst.Add("certificats.txt");
            lst.Add("MangustaLib.dll");
            lst.Add("MangustaLib.pdb");
            lst.Add("Mangusta.Tokens.dll");
            lst.Add("Mangusta.Tokens.pdb");
            lst.Add("Mangusta.Tokens.Business.dll");
            lst.Add("Mangusta.Tokens.Business.pdb");
            lst.Add("Mangusta.Tokens.Common.dll");
            lst.Add("Mangusta.Tokens.Common.pdb");
            lst.Add("PlaneteV4.config");
            lst.Add("PlaneteMessageV4.dll");
            lst.Add("PlaneteMessageV4.pdb");
            lst.Add("PlaneteParametrageV4.dll");
            lst.Add("PlaneteParametrageV4.pdb");
            lst.Add("PlaneteSignatureV2Light.dll");
            lst.Add("PlaneteSignatureV2Light.pdb");
            
            return lst.ToArray();
        }

        /// <summary>
        /// Hands a setup file to the external tool together with this process id, an option string
        /// chosen from enumLogiciel and a file name to delete after installing, and returns the
        /// tool's answer unchanged. The tool is always taken from this assembly's folder.
        /// </summary>
        public static string RunSetup(string sFileSetup, enumLogicielCompta enumLogiciel, string sFileToDelAfterInstall)
        {
            string sOpt = "JURIS-COMPTA";
            if (enumLogiciel == enumLogicielCompta.CTW)
                sOpt = "CATON-WIN";

            FileInfo f = new FileInfo(Assembly.GetExecutingAssembly().Location);
            string sPlaneteCmdPathFileName = f.DirectoryName + @"\PlaneteCommand.exe";
            string sPid = System.Diagnostics.Process.GetCurrentProcess().Id.ToString();
            string cmdLineArg = "SETUP " + Convert.ToChar(34).ToString() + sFileSetup + Convert.ToChar(34).ToString() + " " +
                Convert.ToChar(34).ToString() + sPid + Convert.ToChar(34).ToString() + " " +
                Convert.ToChar(34).ToString() + sOpt + Convert.ToChar(34).ToString() + " " +
                Convert.ToChar(34).ToString() + sFileToDelAfterInstall + Convert.ToChar(34).ToString();

            string sCommandName = "PlaneteCommand";

            string sAllOrNothingSucces = myShellExecute(sCommandName, sPlaneteCmdPathFileName, cmdLineArg);
            return sAllOrNothingSucces;

        }

        /// <summary>
        /// Counts the processes with the given name, without extension, that have not exited. Under
        /// Mono a managed tool runs under the runtime's name, so the tool that myShellExecute
        /// started (pTool) counts as one when no process carries the name.
        /// </summary>
        private static int processGetRunningCount(string sProcessName)
        {
            int iRes = 0;
            System.Diagnostics.Process[] sProc = System.Diagnostics.Process.GetProcessesByName(sProcessName);
            for (int i = 0; i < sProc.GetLength(0); i++)
                if (!sProc[i].HasExited)
                    iRes++;
            if (iRes == 0 && pTool != null && !pTool.HasExited) iRes = 1;

            return iRes;
        }

        /// <summary>
        /// Kills every running process with that name, ignoring failures, then lists them again and
        /// returns how many are still alive. Kill does not wait for the exit, so a non-zero count
        /// can simply mean termination is still under way, and myShellExecute retries for that
        /// reason.
        /// </summary>
        private static int procressDeleteAll(string sProcessName)
        {
            int iRes = 0;
            System.Diagnostics.Process[] sProc = System.Diagnostics.Process.GetProcessesByName(sProcessName);

            for (int i = 0; i < sProc.GetLength(0); i++)
            {

                if (!sProc[i].HasExited)
                {
                    try
                    {
                        sProc[i].Kill();
                    }
                    catch
                    {
                    }
                }
            }

            iRes = 0;

            sProc = System.Diagnostics.Process.GetProcessesByName(sProcessName);

            for (int i = 0; i < sProc.GetLength(0); i++)
            {

                if (!sProc[i].HasExited)
                    iRes++;
            }

            return iRes;
        }

        private static void myFileDelete(string fName)
        {
            try
            {
                System.IO.File.Delete(fName);
            }
            catch
            {
            }
        }
        /// <summary>
        /// Reads a text file written by the external tool, retrying while reads throw; an empty
        /// file is read again until it has content or two seconds pass. A missing file gives "" at
        /// once.
        /// </summary>
        private static string myFileReadAllText(string fName)
        {
            string sRes = "";

            DateTime t = DateTime.Now.AddSeconds(2);

            if (File.Exists(fName))
            {
                while (true)
                {
                    try
                    {
                        sRes = File.ReadAllText(fName);
                        if (sRes != null && sRes != "" || DateTime.Now > t)
                            break;
                    }
                    catch
                    {
                    }
                }
            }

            return sRes;
        }

        /// <summary>
        /// Runs the external tool and waits for its answer through two files next to it:
        /// name.status, which the tool changes from _start while working and sets to _exited when
        /// done, and name.result, whose text is returned. The other possible returns are messages
        /// built here for a missing tool, a tool that cannot start, copies that keep running, or a
        /// tool that stops answering.
        /// </summary>
        private static string myShellExecute(string sProcessName, string sToRun, string sCmdLine)
        {
            string sRes = "";

            string sTitreBarDAP = "";

            bool bTitreBarDAP = false;

            // Signing and sending show the text progress window, refreshed with the status file's
            // content while the tool runs.
            if (sCmdLine.StartsWith("TRUSTY_SIGN "))
            {
                bTitreBarDAP = true;
                sTitreBarDAP = " - Signature...";
            }

            if (sCmdLine.StartsWith("PLANETE_SEND "))
            {
                bTitreBarDAP = true;
                sTitreBarDAP = " - Envoi à Planète/Ficen...";
            }

            string sToRunRes = sToRun + ".res";

            // The tool must exist at the full path given; no other location is searched.
            if (!File.Exists(sToRun))
                return "Le programme " + sToRun + " est introuvable !";

            // A .res file from an earlier run is removed first; errors are ignored because the
            // file is usually absent.
            try
            {
                System.IO.File.Delete(sToRunRes);
            }
            catch
            {
            }


            int iInstances;
            int iCnt = 0;

            // Kills instances left from earlier runs, with up to six kill attempts and one-second
            // waits between them, because the status protocol below assumes exactly one running
            // copy. If some still survive, the call ends with the already-running message.
            while(true)
            {
                iCnt++;
                iInstances = procressDeleteAll(sProcessName);

                if (iInstances > 0 && iCnt <= 5)
                {
                    DateTime t = DateTime.Now.AddSeconds(1);
                    while (DateTime.Now < t)
                    {
                        Application.DoEvents();
                    }
                }
                else
                    break;
            }

            if (iInstances == 0)
            {
                if (bTitreBarDAP)
                    doProgress(sTitreDAP + sTitreBarDAP, "", false);

                string sStatus = sToRun + ".status";
                string sResult = sToRun + ".result";

                // Seeds the protocol with status _start and an empty result before launch, so
                // answers from an older run cannot be taken for this run's.
                File.WriteAllText(sStatus, "_start");
                File.WriteAllText(sResult, "");

                // Process.Start returns at once; the loops below poll process names and the status
                // file instead. The tool is started directly, without the shell.
                pTool = Process.Start(new ProcessStartInfo(sToRun, sCmdLine) { UseShellExecute = false });

                // Up to five seconds for the process to appear; this loop polls without pumping
                // messages.
                DateTime t2 = DateTime.Now.AddSeconds(5);

                int iRunning = processGetRunningCount(sProcessName);

                while (iRunning == 0 && DateTime.Now < t2)
                {
                    iRunning = processGetRunningCount(sProcessName);
                }

                if (iRunning == 0)
                {
                    sRes = "Le programme " + sToRun + " n'a pas pu être lancé !";
                }
                else
                {
                    // Up to ten seconds for the tool to replace _start, which shows it has taken
                    // up the request.
                    t2 = DateTime.Now.AddSeconds(10);
                    while ((myFileReadAllText(sStatus) == "_start" || myFileReadAllText(sStatus) == "")
                        && DateTime.Now < t2)
                    {
                        Application.DoEvents();
                    }

                    if (myFileReadAllText(sStatus) == "_start")
                    {
                        sRes = "Le programme " + sToRun + " ne répond pas !";
                    }
                    else
                    {
                        System.Diagnostics.Process[] sProc = System.Diagnostics.Process.GetProcessesByName(sProcessName);

                        // Main wait: runs while the status is not _exited and exactly one instance
                        // is alive, so an exit without _exited or a second copy ends the wait;
                        // during signing or sending the status text is shown. There is no overall
                        // time limit.
                        while (myFileReadAllText(sStatus) != "_exited" && processGetRunningCount(sProcessName) == 1)
                        {
                            Application.DoEvents();

                            if (bTitreBarDAP)
                                doProgress("Declaration d'activité professionnelle - Signature...", myFileReadAllText(sStatus), false);
                        }

                        // Only _exited counts as completion; the result file's text, possibly
                        // empty, is then the answer.
                        if (myFileReadAllText(sStatus) != "_exited")
                            sRes = "Le programme " + sToRun + " ne répond pas !";
                        else
                        {
                            sRes = myFileReadAllText(sResult);
                            iInstances = 0;
                        }

                        // The status file is deleted after use; the result file stays until the
                        // next run empties it.
                        myFileDelete(sStatus);
                    }
                }

                // Closes the text progress window opened above.
                if (bTitreBarDAP)
                    doProgress(null, null);
            }
            else
            {
                sRes = "Le programme " + sToRun + " n'a pas pu être lancé car " + iInstances.ToString() +
                    " instance(s) de celui-ci est (sont) déjà en cours d'éxécution !";
            }


            return sRes;
        }

        //Utilisé en cas de pb d'accès au WS-FICEN
        public static bool IgnoreWsFicen()
        {
            // True only when TALDERA.ini sets IGNORE_WSFICEN to 1.
            string sRes = global.ReadIni("PARAM", "IGNORE_WSFICEN", "0", "TALDERA.ini").ToUpper();
            return (sRes == "1");
        }

        //Utilisé en cas de pb d'accès au WS-FICEN ou en cas d'erreur de signature
        public static bool Internet_MissingConnection()
        {
            // True when DAP_SIGNATURE is MISSING_CONNECTION or MISSING-CONNECTION in any case; the
            // default and every other value give false.
            string sRes = global.ReadIni("PARAM", "DAP_SIGNATURE", "TRUSTY", "TALDERA.ini").ToUpper();
            return (sRes == "MISSING_CONNECTION" || sRes == "MISSING-CONNECTION");
        }

        /// <summary>
        /// Asks the external tool to check the professional card for the CRPCEN number. An empty
        /// answer becomes "OK", and any other answer is returned as the error text. The tool file
        /// is taken from this assembly's folder.
        /// </summary>
        public static string VerifCarteNotaire(string sCRPCEN, Label lblProgress)
        {
            if (sPlaneteCommandPath == "")
                sPlaneteCommandPath = PlaneteCommandGetPath();

            FileInfo f = new FileInfo(Assembly.GetExecutingAssembly().Location);
            string sPlaneteCmdPathFileName = f.DirectoryName + @"\PlaneteCommand.exe";
            string cmdLineArg = "TRUSTY_VERIF_CARTE_NOTAIRE " + sCRPCEN;
            string sCommandName = "PlaneteCommand";

            string sAllOrNothingSucces = myShellExecute(sCommandName, sPlaneteCmdPathFileName, cmdLineArg);

            if (sAllOrNothingSucces == "")
            {
                sAllOrNothingSucces = "OK";
            }

            sPlaneteCommandPath = "";

            return sAllOrNothingSucces;
        }

        /// <summary>
        /// Fallback when no connection is available: a Yes/No question defaulting to No; Yes copies
        /// the XML unchanged to the signed-file name and sets the id to the CRPCEN number followed
        /// by _MISSING_CONNECTION, while No clears sFilePELRAZO_Signed. It always returns "", so
        /// callers test the signed name to learn the user's choice.
        /// </summary>
        public static string PlaneteSendMissingConnection(string sCRPCEN, string sFileXML, ref string sFilePELRAZO_Signed, ref string sIDPlanete)
        {
            // Derives the signed name: C:\d\dap.XML becomes C:\d\dap_sig.xml.
            sFilePELRAZO_Signed = sFileXML.Replace(".XML", ".xml").Replace(".xml", "") + "_sig.xml";

            bool bConfirmed = false;

            if (MessageBox.Show("Vous ne disposez pas de connexion REAL, la signature et l'envoi dématérialisé ne peuvent donc avoir lieu. La procédure DAP peut néanmoins se poursuivre sans cette étape.\r\nVoulez-vous poursuivre ?", 
                "Absence de connexion", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
            {
                File.Copy(sFileXML, sFilePELRAZO_Signed, true);
                sIDPlanete = sCRPCEN + "_MISSING_CONNECTION";
                bConfirmed = true;
            }

            if (!bConfirmed)
                sFilePELRAZO_Signed = "";

            return "";
        }

        /// <summary>
        /// Simulated card check: OK in the dialog gives "OK", and any other way of closing it gives
        /// "KO".
        /// </summary>
        public static string VerifCarteNotaireDemo(string sCRPCEN)
        {
            fSimuleSignature f = new fSimuleSignature();
            f.lblOp.Text = "Vérification de la cate 'Notaire'";
            f.button1.Text = "Ok";
            f.label1.Visible = false;
            f.label4.Visible = true;

            f.ShowDialog();

            bool bOk = false;

            if (f.DialogResult == DialogResult.OK)
            {
                bOk = true;
            }

            if (!bOk)
                return "KO";
            else
                return "OK";
        }

        /// <summary>
        /// Signs a declaration file and returns "" on success or the error text; sFileXMLSigned
        /// receives the signed file name, dap.xml giving dap_sig.xml.
        /// </summary>
        public static string PlaneteSign(string sFileXML, string sCRPCEN, Label lblProgress, ref string sFileXMLSigned)
        {
            string sRes = "";

            // File-based route: the signing request goes through a -cmd.txt command file and
            // execServiceRealExe, and its s_ output is then copied to the _sig.xml name,
            // overwriting any file already there.
            if (bUseServiceRealExe)
            {
                FileInfo f = new FileInfo(sFileXML);

                string s = f.FullName.Replace(f.Extension, "-cmd.txt");

                WriteIni("DEM", "DIR_ECHANGE", sServiceReal_dirEchange, s);
                WriteIni("DEM", "ENVOI_EXE", sServiceReal_exeFullPath, s);
                WriteIni("DEM", "SOURCE", sFileXML, s);
                string sShow = "0";
                if (bShowServiceRealExe) sShow = "1";
                WriteIni("DEM", "SHOW_SERVICEREAL.EXE", sShow, s);
                WriteIni("DEM", "PARENT_TOP", "0", s);
                WriteIni("DEM", "PARENT_LEFT", "0", s);
                WriteIni("DEM", "PARENT_HEIGHT", "0", s);
                WriteIni("DEM", "PARENT_WIDTH", "0", s);

                WriteIni("DEM", "FLOWID", "SIGNEFICHIERCOMPTA", s);
                // OFFICE_N comes from TALDERA.ini; when the entry is missing, the literal text
                // OFFICE_N is passed.
                WriteIni("DEM", "OFFICE_N", ReadIni("PARAM", "OFFICE_N", "OFFICE_N", "TALDERA.ini"), s);

                execServiceRealExe(s);

                if (ReadIni("EXE", "EXERESULT", "", s) != "OK")
                {
                    sRes = "Le fichier " + new FileInfo(sFileXML).Name +
                        " n'a pas été signé - L'envoi est abandonné.";
                }
                else
                {
                    sFileXML = sFileXML.Replace(".XML", ".xml");
                    sFileXMLSigned = sFileXML.Replace(".xml", "") + "_sig.xml";

                    try
                    {
                        // Reads the key written as uniqueID; profile keys are matched without
                        // regard to case.
                        File.Copy(ReadIni("DEM", "UNIQUEID", "", s), sFileXMLSigned, true);
                    }
                    catch (Exception e)
                    {
                        sRes = "Le fichier signé " + ReadIni("DEM", "UNIQUEID", "", s)
                            + " n'a pas pu être copié en " + new FileInfo(sFileXMLSigned).FullName + " - " + e.Message;
                    }
                }

                // Any failure clears the signed name, so this route returns a name only after a
                // successful copy.
                if (sRes != "")
                    sFileXMLSigned = "";

                return sRes;

            }
            else
            {   
                // si = OK - Erreur technique ou métier (Affichage erreur avec un Show) 

                if (sPlaneteCommandPath == "")
                    sPlaneteCommandPath = PlaneteCommandGetPath();

                // The tool path is built from this assembly's folder.
                FileInfo f = new FileInfo(Assembly.GetExecutingAssembly().Location);
                string sPlaneteCmdPathFileName = f.DirectoryName + @"\PlaneteCommand.exe";

                string cmdLineArg = "TRUSTY_SIGN " + sCRPCEN +
                    " " + Convert.ToChar(34).ToString() + sFileXML + Convert.ToChar(34).ToString();

                string sCommandName = "PlaneteCommand";

                sRes = myShellExecute(sCommandName, sPlaneteCmdPathFileName, cmdLineArg);

                // On success the signed name is derived from the input name; on failure the cached
                // folder is reset so it is resolved again next time.
                if (sRes == "")
                {
                    sFileXML = sFileXML.Replace(".XML", ".xml");
                    sFileXMLSigned = sFileXML.Replace(".xml", "") + "_sig.xml";
                }
                else
                    sPlaneteCommandPath = "";

                return sRes;
            }
        }

        /// <summary>
        /// Simulated signing and sending: OK copies the XML unchanged to the _sig.xml name and
        /// builds an id from the CRPCEN number, an underscore and the current tick count; any other
        /// close clears the signed name. It always returns "".
        /// </summary>
        public static string PlaneteSendToDemo(string sCRPCEN, string sFileXML, ref string sFilePELRAZO_Signed, ref string sIDPlanete)
        {
            sFilePELRAZO_Signed = sFileXML.Replace(".XML", ".xml").Replace(".xml", "") + "_sig.xml";

            string sRes = "";

            fSimuleSignature f = new fSimuleSignature();
            f.ShowDialog();

            bool bConfirmed = false;

            if (f.DialogResult == DialogResult.OK)
            {
                File.Copy(sFileXML, sFilePELRAZO_Signed, true);
                sIDPlanete = sCRPCEN + "_" + System.DateTime.Now.Ticks.ToString();
                bConfirmed = true;
            }

            if (!bConfirmed)
                sFilePELRAZO_Signed = "";

            return sRes;
        }

        /// <summary>
        /// Percentage progress: -1 closes the window and resets the step counter; other values are
        /// fractions from 0 to 1 shown as whole percents, e.g. 0.427 shows 42. While bProgress is
        /// false nothing is shown and the counter is reset instead.
        /// </summary>
        public static void doProgress(double prc)
        {
            if (prc == -1)
            {
                // Closing after some steps but before nMaxStep were reached shows the reached
                // count in a message box.
                if (nStep < nMaxStep && nStep != 0)
                {
                    MessageBox.Show("nMaxStep=" + nStep);
                }

                nStep = 0;

                if (fProgress != null)
                {
                    fProgress.Close();
                    fProgress.Dispose();
                    fProgress = null;
                    bProgress = false;
                }
            }
            else
            {
                if (!bProgress)
                    nStep = 0;
                else
                {
                    if (fProgress == null)
                    {
                        fProgress = new fProgress();
                    }
                    fProgress.doProgress((int)(prc * 100.0));
                }
            }
        }

        /// <summary>
        /// Yes/No question with No as the default; text and title suffix are split on a tab as in
        /// ErreurSaisie. Unlike ErreurSaisie, whichControl must not be null, since its borders and
        /// form are always touched.
        /// </summary>
        public static bool ConfirmeSaisie(string sErr, Control whichControl)
        {
            bool bType = false;

            string sTitle = "Confirmation de saisie";

            string s = sErr;
            string[] sTabErr = s.Split('\t');
            if (sTabErr.GetLength(0) > 1)
                sTitle += sTabErr[1];

            DialogResult r = MessageBox.Show(sTabErr[0], sTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2);

            bType = (r == DialogResult.Yes);

            SuppressBorder(whichControl);

            whichControl.FindForm().Refresh();

            return bType;
        }
        /// <summary>
        /// Retourne tous les ucChamp contenus (récursivement) dans le Control fourni en paramètre.
        /// </summary>
        /// <param name="aCtl"></param>
        /// <returns></returns>
        public static List<ucChamp> GetControlsUcChamp(Control aCtl)
        {
            //Result
            List<ucChamp> lst = new List<ucChamp>();

            //Parcours des contrôles enfants
            if (aCtl != null)
            {
                // Depth first: a ucChamp is collected but its own children are not searched, and
                // any other control is searched recursively. The order follows each Controls
                // collection.
                for (int i = 0; i < aCtl.Controls.Count; i++)
                {
                    //Cas où Ucchamp
                    if (aCtl.Controls[i] is TALDERA.ucChamp)
                        lst.Add((TALDERA.ucChamp)aCtl.Controls[i]);
                    //Cas où autre contrôle
                    else
                    {
                        //Récupération descendant
                        List<ucChamp> lstDesc = GetControlsUcChamp((Control)aCtl.Controls[i]);
                        //Ajout au résultat
                        for (int j = 0; j < lstDesc.Count; j++)
                        {
                            lst.Add(lstDesc[j]);
                        }
                    }
                }
            }

            return lst;
        }

        /// <summary>
        /// Sets every sibling ucChamp with a FixedSingle border to no border, leaving whichControl
        /// itself unchanged; whichControl must have a parent.
        /// </summary>
        private static void SuppressBorder(Control whichControl)
        {
            for (int i = 0; i < whichControl.Parent.Controls.Count; i++)
            {
                if (whichControl.Parent.Controls[i] is ucChamp && whichControl.Parent.Controls[i] != whichControl)
                {
                    if (((ucChamp)whichControl.Parent.Controls[i]).BorderStyle == BorderStyle.FixedSingle)
                    {
                        ((ucChamp)whichControl.Parent.Controls[i]).BorderStyle = BorderStyle.None;
                    }
                }
            }
        }

        /// <summary>
        /// Formats an amount with literal spaces between groups of three digits and two decimals,
        /// using the current culture's decimal separator, e.g. 1234.5 gives 1 234,50 under a comma
        /// culture. Trim removes the spaces left in front where leading # positions have no digit.
        /// Empty input formats as zero.
        /// </summary>
        public static string FormatMontant(string sParam)
        {
            string sRes = "";
            decimal d = StringToDecimal(sParam); 
                sRes = d.ToString("### ### ### ##0.00").Trim();

            return sRes;
        }

        /// <summary>
        /// Whole-number format with no group separators, rounded to units, e.g. 12.6 gives 13;
        /// empty or blank input gives "" rather than 0.
        /// </summary>
        public static string FormatNombre(string sParam)
        {
            string sRes = "";
            decimal d = StringToDecimal(sParam);
            if (sParam.Trim() != "")
                sRes = d.ToString("###########0").Trim();

            return sRes;
        }

        /// <summary>
        /// Lenient amount parser: null, empty or blank gives 0. The euro sign and ordinary spaces
        /// are removed, then up to three parses are tried under the current culture: commas turned
        /// into the culture's decimal separator, then dots, then the text as is. With a comma
        /// culture, "1 234,50 €" becomes "1234,50" and the first attempt gives 1234.50. Once the
        /// first attempt fails the later ones all run, each success overwrites d, and if all fail 0
        /// is returned.
        /// </summary>
        public static decimal StringToDecimal(string sParam)
        {
            decimal d = 0m;

            if (sParam == null || sParam.Trim() == "")
                return d;

            bool bError = false;

            sParam = sParam.Replace("€", "");
            sParam = sParam.Replace(" ", "");

            string sSepDec = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;

            try
            {
                d = Convert.ToDecimal(sParam.Replace(",", sSepDec));
            }
            catch
            {
                bError = true;
            }

            if (bError)
            {
                try
                {
                    d = Convert.ToDecimal(sParam.Replace(".", sSepDec));
                }
                catch
                {
                    bError = true;
                }
            }

            if (bError)
            {
                try
                {
                    d = Convert.ToDecimal(sParam);
                }
                catch
                {
                    bError = true;
                }
            }

            return d;
        }

        /// <summary>
        /// Spaces are removed, then Convert.ToInt32 parses; null, empty, non-numeric or
        /// out-of-range text all give 0.
        /// </summary>
        public static int StringToLong(string sParam)
        {
            int d = 0;

            if (sParam != null)
            {
                sParam = sParam.Replace(" ", "");

                try
                {
                    d = Convert.ToInt32(sParam);
                }
                catch
                {
                }
            }

            return d;
        }

        // prend "dd/MM/yyyy" et met en retour "yyyy/MM/dd"
        public static string stringToDateYYYYMMDD(string s)
        {
            // Reads fixed positions, so day and month need two digits: 31/12/2016 gives
            // 2016/12/31, and any separator character is accepted. Text shorter than ten
            // characters gives "", and nothing checks for a real date.
            string sRes = "";

            try
            {
                string sDay = s.Substring(0, 2);
                string sMonth = s.Substring(3, 2);
                string sYear = s.Substring(6, 4);

                sRes = sYear + "/" + sMonth + "/" + sDay;
            }
            catch
            {
            }

            return sRes;
        }

        // prend "dd/MM/yyyy" et met en retour "yyyy"
        public static string stringToDateYYYY(string s)
        {
            // Same fixed positions as stringToDateYYYYMMDD: 31/12/2016 gives 2016, and input
            // shorter than ten characters gives "".
            string sRes = "";

            try
            {
                string sDay = s.Substring(0, 2);
                string sMonth = s.Substring(3, 2);
                string sYear = s.Substring(6, 4);

                sRes = sYear;
            }
            catch
            {
            }

            return sRes;
        }

        /// <summary>
        /// A null s gives "", and a null or empty replacement is shown as &lt;aucune valeur&gt;.
        /// sReplace must be non-empty, as String.Replace requires.
        /// </summary>
        public static string StringReplace(string s, string sReplace, string sValue)
        {
            if (s == null)
                return "";
            else
            {
                if(sValue == "" || sValue == null)
                    sValue = "<aucune valeur>";
                return s.Replace(sReplace, sValue);
            }
        }

        //Fonction de resize d'une image
        public static Image resizeImage(Image imgToResize, Size size)
        {
            // Draws the image stretched to exactly the requested size with high-quality
            // interpolation; the result is a new bitmap owned by the caller, and the source image
            // is not changed.
            int sourceWidth = imgToResize.Width;
            int sourceHeight = imgToResize.Height;

            float nPercent = 0;
            float nPercentW = 0;
            float nPercentH = 0;

            nPercentW = ((float)size.Width / (float)sourceWidth);
            nPercentH = ((float)size.Height / (float)sourceHeight);

            if (nPercentH < nPercentW)
                nPercent = nPercentH;
            else
                nPercent = nPercentW;

            int destWidth = (int)(sourceWidth * nPercent);
            int destHeight = (int)(sourceHeight * nPercent);

            destWidth = size.Width;
            destHeight = size.Height;

            Bitmap b = new Bitmap(destWidth, destHeight);
            Graphics g = Graphics.FromImage((Image)b);
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.High;
            g.DrawImage(imgToResize, 0, 0, destWidth, destHeight);
            g.Dispose();

            return (System.Drawing.Image)b;
        }

        /// <summary>
        /// Maps a code such as RG12 to RG[12]; every RG in the text is removed before parsing, and
        /// a non-numeric remainder gives index 0. Codes not starting with RG give "".
        /// </summary>
        public static string RG_GetTxt(string sRG)
        {
            if (sRG.StartsWith("RG"))
            {
                sRG = sRG.Replace("RG", "");

                int i = StringToLong(sRG);
                return RG[i];
            } 
            else
                return "";
        }

        /// <summary>
        /// Clears RG, then fills it from an embedded rules file chosen by versionSchema: 2015 or
        /// lower (including the default 0), 2016, or any later value. Each line must be RGn=text
        /// with exactly one equals sign, other lines are skipped, and an exception keeps the
        /// entries read so far.
        /// </summary>
        public static void RG_LoadTxt()
        {
            int i;

            for (i = 0; i < RG.GetLength(0); i++)
                RG[i] = "";

            try
            {
                Stream stream2 = null;
                if (versionSchema <= 2015)
                    stream2 = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources.RG.txt");
                else
                    if (versionSchema == 2016)
                        stream2 = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources.RG2016.txt");
                    else
                        stream2 = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources.RG2017.txt");

                if (stream2 != null)
                {
                    StreamReader sr = new StreamReader(stream2);
                    stream2 = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("TALDERA.Resources.RG.txt");

                    string sAll = sr.ReadToEnd();
                    // Line feeds are dropped and lines are split on carriage returns, so CRLF and
                    // CR endings both work while an LF-only file becomes one line.
                    sAll = sAll.Replace("\n", "");

                    string[] stabLines = sAll.Split('\r');
                    for (i = 0; i < stabLines.GetLength(0); i++)
                    {
                        if (stabLines[i] != "" && stabLines[i] != null)
                        {
                            string[] stabSplit = stabLines[i].Split('=');
                            if (stabSplit.GetLength(0) == 2)
                            {
                                if (stabSplit[0].StartsWith("RG"))
                                {
                                    stabSplit[0] = stabSplit[0].Replace("RG", "");
                                    int no = StringToLong(stabSplit[0]);
                                    RG[no] = stabSplit[1];
                                }
                            }
                        }

                    }

                }
            }
            catch { }
        }
        #endregion

        #region XML

        /// <summary>
        /// Serializes any object with XmlSerializer into a UTF-8 string; any failure, including a
        /// null argument, gives null instead of an exception.
        /// </summary>
        public static string Serialize(object varObject)
        {
            string result;
            try
            {
                result = null;

                //Create memory stream to capture serialized XML output.
                System.IO.MemoryStream objStream = new System.IO.MemoryStream();

                XmlSerializer objXmlSerialiser = new XmlSerializer(varObject.GetType());

                XmlTextWriter objXmlTextWriter = new XmlTextWriter(objStream, System.Text.Encoding.UTF8);

                //Attempt to serialize object to memory stream.
                objXmlSerialiser.Serialize(objXmlTextWriter, varObject);

                //Assign serialized XML (currently in non-readable byte array within memory stream) to string variable.
                objStream = (System.IO.MemoryStream)objXmlTextWriter.BaseStream;
                result = UTF8ByteArrayToString(objStream.ToArray());
            }
            catch (Exception E)
            {
                result = null;
            }

            //Finally return the serialized XML.
            return result;
        }

        /// <summary>
        /// Removes hexadecimal character references of the form &amp;#x...; from the text, e.g.
        /// a&amp;#x9;b becomes ab, then deserializes into tType; parse errors from XmlSerializer
        /// are not caught.
        /// </summary>
        public static object Deserialize(string pXmlizedString, Type tType)
        {
            for(int i = 0; i< pXmlizedString.Length - 3;i++)
            {
                if (pXmlizedString.Substring(i, 3) == "&#x")
                {
                    string ss = pXmlizedString.Substring(i - 10);
                    int j = 0;
                    // j counts the characters between &#x and the semicolon, so i + j + 4 points
                    // just past the semicolon: &#x9; has j = 1 and five characters are removed.
                    while (pXmlizedString.Substring(i + 3 + j, 1) != ";")
                        j++;
                    pXmlizedString = pXmlizedString.Substring(0, i) + pXmlizedString.Substring(i + j + 4);
                }
            }

            XmlSerializer xs = new XmlSerializer(tType);
            // The text is turned into UTF-8 bytes and read back through a memory stream.
            System.IO.MemoryStream memoryStream = new System.IO.MemoryStream(StringToUTF8ByteArray(pXmlizedString));
            XmlTextWriter xmlTextWriter = new XmlTextWriter(memoryStream, System.Text.Encoding.UTF8);
            return xs.Deserialize(memoryStream);
        }

        private static string UTF8ByteArrayToString(byte[] characters)
        {

            System.Text.UTF8Encoding encoding = new System.Text.UTF8Encoding();
            string constructedString = encoding.GetString(characters);
            return (constructedString);
        }

        private static byte[] StringToUTF8ByteArray(string pXmlString)
        {
            System.Text.UTF8Encoding encoding = new System.Text.UTF8Encoding();
            byte[] byteArray = encoding.GetBytes(pXmlString);
            return byteArray;
        }



        /// <summary>
        /// Messages collected by xmlValidationEventHandler; because it is static, each
        /// XmlValidateDoc call resets it at the start and returns it at the end.
        /// </summary>
        private static string sValidXmlErr = "";
        /// <summary>
        /// Indique la version du schéma (2015, 2016, 2017...)
        /// </summary>
        public static int versionSchema = 0;

        /// <summary>
        /// Controle la validité d'un fichier XML par rapport à une version du schéma XSD.
        /// Si une erreur est détectée, la fonction retourne une chaîne de caractère décrivant l'erreur.
        /// Dans le cas contraire la chaîne retournée est vide.
        /// </summary>
        /// <param name="sFileXML"></param>
        /// <param name="iVersion"></param>
        /// <returns></returns>
        public static string XmlValidateDoc(string sFileXML, int iVersion)
        {
            // Returns the load error alone when the file cannot be loaded as XML, otherwise every
            // validation message joined by line breaks, or "" when the file is valid.
            sValidXmlErr = "";

            XmlDocument xmlDoc = new XmlDocument();
            // With no resolver, external entities and DTDs are not fetched while loading.
            xmlDoc.XmlResolver = null;

            try
            {
                xmlDoc.Load(sFileXML);
            }
            catch (Exception ex)
            {
                sValidXmlErr = ex.Message;
                return sValidXmlErr;
            }

            // Schemas are written to a temp folder and added from there; files left in that folder
            // are deleted first, and a failed delete throws out of this method.
            string sPath = System.IO.Path.GetTempPath() + "XMLValidate" + Path.DirectorySeparatorChar;
            if (!Directory.Exists(sPath))
                Directory.CreateDirectory(sPath);
            else
            {
                string[] stab = System.IO.Directory.GetFiles(sPath);
                for (int i = 0; i < stab.GetLength(0); i++)
                    System.IO.File.Delete(stab[i]);

            }

            string[] stabRes = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceNames();

            for (int i = 0; i < stabRes.GetLength(0); i++)
            {
                string s = stabRes[i];
                if (s.ToUpper().EndsWith(".XSD"))
                {
                    // Picks the embedded .xsd resources whose names end with the suffix for
                    // iVersion (0 for the V2 schema, or 2015, 2016, 2017) and skips any name
                    // containing SIG; any other version number adds no schema.
                    if (!s.ToUpper().Contains("SIG")) 
                        if (iVersion == 0 && s.ToUpper().EndsWith(".DAP_V2.XSD") ||
                            iVersion == 2015 && s.ToUpper().EndsWith(".XSD2015.XSD") ||
                            iVersion == 2016 && s.ToUpper().EndsWith(".XSD2016.XSD") ||
                            iVersion == 2017 && s.ToUpper().EndsWith(".XSD2017.XSD"))
                    {
                        StreamReader sr = new StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(stabRes[i]));
                        System.IO.File.WriteAllText(sPath + s, sr.ReadToEnd());
                        xmlDoc.Schemas.Add(null, sPath + s);
                    }
                }
            }

            // With no matching schema nothing is validated and the result is "".
            if (xmlDoc.Schemas.Count > 0)
            {
                System.Xml.Schema.ValidationEventHandler eventHandler = new System.Xml.Schema.ValidationEventHandler(xmlValidationEventHandler);
                xmlDoc.Validate(eventHandler);
            }
            return sValidXmlErr;
        }

        /// <summary>
        /// Collects each message on its own line, skipping every message that mentions 'Signature';
        /// warnings are collected as well as errors.
        /// </summary>
        private static void xmlValidationEventHandler(object sender, System.Xml.Schema.ValidationEventArgs e)
        {
            // Certains élements signature sont considérés comme mal formatés - Il n'y a pas de contenu...

            if(e.Message.Contains("'Signature'"))
                return;
            if (sValidXmlErr != "")
            {
                sValidXmlErr += "\r\n";
            }

            sValidXmlErr += e.Message;
        }

        #endregion

        #region "INI" ********************************************************

        /// <summary>
        /// Returns a trimmed value of at most 255 characters, or sDefault when the key is missing.
        /// The name TALDERA.ini, in any case, is resolved to this assembly's folder; every other
        /// name is passed unchanged.
        /// </summary>
        public static string ReadIni(string sSection, string sEntry, string sDefault, string sFileName)
        {
            int nSize = 255;
            System.Text.StringBuilder result = new System.Text.StringBuilder(nSize);

            if (sFileName.ToUpper() == "TALDERA.INI")
            {
                FileInfo f = new FileInfo(Assembly.GetExecutingAssembly().Location);
                sFileName = f.DirectoryName + @"\" + sFileName;
            }

            nSize = GetPrivateProfileString(sSection, sEntry, sDefault, result, nSize, sFileName);

            return result.ToString().Trim();
        }

        /// <summary>
        /// Writes one key; the success flag from Windows is discarded, so a failed write goes
        /// unnoticed.
        /// </summary>
        public static void WriteIni(string sSection, string sEntry, string sValue, string sFileName)
        {
            WritePrivateProfileString(sSection, sEntry, sValue, sFileName);
        }

        #endregion

        /// <summary>
        /// Registers a new GlobalMouseHandler filter for the whole application on every call;
        /// nothing here removes it.
        /// </summary>
        public static void AddMousewheelCapture()
        {
            GlobalMouseHandler filter = new GlobalMouseHandler();
            System.Windows.Forms.Application.AddMessageFilter(filter);
        }

        public static string sHeaderTxt = "";

        public static bool bPrintBrouillon = false;

        public static bool wsGetOfficeOK = false;
        public static enumExercice enumExercice = enumExercice.encours;

        public static enumExecutionMode executionMode = enumExecutionMode.client;
        public static enumLogicielCompta enumLogiciel = enumLogicielCompta.JCA;
        /// <summary>
        /// Title prefix for the progress window; myShellExecute appends the name of the running
        /// operation to it.
        /// </summary>
        public static string sTitreDAP = "Déclaration d'activité professionnelle";

        public static string sTitreFTPUpdate = "";

        public static bool bNeedWasHilited = false;
        public static List<string> lstNoLORROZA = new List<string>();

        /// <summary>
        /// Cached tool folder, where "" means not resolved. Callers fill it from
        /// PlaneteCommandGetPath and reset it to "" after use or on failure, so TALDERA.ini is read
        /// again on the next call.
        /// </summary>
        private static string sPlaneteCommandPath = "";
        private static Process pTool = null;

        /// <summary>
        /// Default service address for the office lookup, used when TALDERA.ini has no
        /// FICENWS_OFFICEPORT entry.
        /// </summary>
        public static string sUrl_Default_wsFicen_officePort = "http://ficenws.notaires.fr/officePort";    


        /// <summary>
        /// Chooses the route for PlaneteSendTo and PlaneteSign: true uses execServiceRealExe, with
        /// the three settings below written into the command file, and false uses the command-line
        /// tool. All four are read once from TALDERA.ini [PARAM]: USE_SERVICEREAL_EXE=1,
        /// SERVICEREAL_DIR_ECHANGE, SERVICEREAL_EXE (full path) and SHOW_SERVICEREAL_EXE=1.
        /// </summary>
        public static bool bUseServiceRealExe = ReadIni("PARAM", "USE_SERVICEREAL_EXE", "0", "TALDERA.ini") == "1";
        public static string sServiceReal_dirEchange = ReadIni("PARAM", "SERVICEREAL_DIR_ECHANGE", @"C:\tmp", "TALDERA.ini");
        public static string sServiceReal_exeFullPath = ReadIni("PARAM", "SERVICEREAL_EXE", @"C:\JurisFR\JCA\Anx\#DLL\API-REST\ServiceReal.exe", "TALDERA.ini");
        public static bool bShowServiceRealExe = ReadIni("PARAM", "SHOW_SERVICEREAL_EXE", "0", "TALDERA.ini") == "1";
    }
}
