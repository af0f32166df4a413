/*
 * Builds the form around the cDataPMS that AppDAP hands it: the page of volet 3 and of volet 6
 * follow the schema year, lstVolet lists the nine volets in printing order, and the counts of
 * notaries and status lines are kept in the variables that the export and the saved form read
 * (nNotaireD1, nNotaireD2, nStatut[n]). It also lists the archived sends (HistoLoad), reopens the
 * PDF of one of them, writes and uploads the log of a send (FtpLog), and delivers the click that
 * tells the host an event is waiting.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Windows.Forms;

namespace TALDERA
{
    public partial class fDAP : Form
    {
        /// <summary>
        /// Handle of the host's label that receives the simulated click when an event is queued.
        /// </summary>
        public int lblMessageHandle = 0;
        private List<cDAPEvent> lstEvent = new List<cDAPEvent>();
        /// <summary>
        /// The nine volets in printing order: Un, Deux, Trois, Quatre, Cinq, Six, Sept, Huit, Neuf.
        /// </summary>
        public List<Control> lstVolet = null;
        private bool bLabelVisible = true;
        private string sID = "";
        private bool bCheckAnomaliesDone = false;
        private bool bShowAnomalies = false;
        private bool bShowVoletSignature = false;
        public bool bJustSigned = false;
        private TabPage currentTabPage = null;
        private const int WM_LBUTTONDOWN = 0x0201;
        private const int WM_LBUTTONUP = 0x0202;

        public fDAP(cDataPMS dataCompta)
        {
            this.dataCompta = dataCompta;
            InitializeComponent();

            // Volets 3 and 6 changed with the 2016 and 2017 schemas.
            if (global.versionSchema == 2016) ucPageTrois1 = new ucPageTrois_2016();
            else if (global.versionSchema >= 2017) ucPageTrois1 = new ucPageTrois_2017();
            else ucPageTrois1 = new ucPageTrois();
            if (global.versionSchema >= 2016) ucPageSix1 = new ucPageSix_2016();
            else ucPageSix1 = new ucPageSix();

            foreach (ucPage page in new ucPage[] { ucPageTrois1, ucPageSix1 })
            {
                page.AutoScroll = true;
                page.Dock = DockStyle.Fill;
                page.focusChangeEvent += new ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
                page.valueChangedEvent += new ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
                page.valueValidateEvent += new ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            }
            tabPage3.Controls.Add(ucPageTrois1);
            tabPage6.Controls.Add(ucPageSix1);

            lstVolet = new List<Control>(new Control[] { ucPageUn1, ucPageDeux1, ucPageTrois1, ucPageQuatre1, ucPageCinq1, ucPageSix1, ucPageSept1, ucPageHuit1, ucPageNeuf1 });

            // The counts of the page as built; later changes come through the events.
            ucPageDeuxItemsContainer container = ucPageDeux1.ucPageDeuxItemsContainer1;
            ucPageDeux1_notaireCountChangedEvent(container.D1Count, container.D2Count);
            for (int i = 0; i < container.ucD1List.Count; i++)
                ucPageDeux1_statutCountChangedEvent(container.ucD1List[i], container.ucD1List[i].ucStatut1.nStatut);
        }

        /// <summary>
        /// Keeps the counts that the export and the saved form read, and binds the fields of the
        /// notaries as they now stand. Each control keeps the original value of its field (a notary
        /// moved up by a deletion brings his own), a control bound just now beside others (the
        /// header of a new page) shows its field's value, and the totals of volet 2, with P95 and
        /// TOT_F3_13 that follow them, cover the notaries that remain.
        /// </summary>
        private void ucPageDeux1_notaireCountChangedEvent(int nD1, int nD2)
        {
            dataCompta.SetVarValue("nNotaireD1", nD1.ToString());
            dataCompta.SetVarValue("nNotaireD2", nD2.ToString());
            Dictionary<Control, string> originals = new Dictionary<Control, string>();
            foreach (cDAPDataField field in dataCompta.fieldList)
                foreach (Control ctrl in field.fieldControls) originals[ctrl] = field.fieldOriginalValue;
            dataCompta.fieldListInit(lstVolet);
            // The form being built: nothing is bound nor entered yet.
            if (originals.Count == 0) return;

            foreach (cDAPDataField field in dataCompta.fieldList)
            {
                string sOriginal;
                if (originals.TryGetValue(field.fieldControls[0], out sOriginal)) field.fieldOriginalValue = sOriginal;
                if (field.fieldControls.Count > 1 && field.fieldControls.Exists(c => !originals.ContainsKey(c))) field.fieldValue = field.fieldValue;
            }
            foreach (string sChamp in new string[] { ".benefperte", ".cotisationssocialesnotaire", ".capitalrembourse", ".interetsdesemprunts",
                ".beneficedistribuable", ".remunerationnotairesel", ".remunerationnotairesal", ".nbparts" })
                calculTotVolet2(sChamp);
            dataCompta.SetFieldValue("P95", (double)-global.StringToDecimal(dataCompta.GetFieldValue("totalinteretsdesemprunts")));
            dataCompta.CalculChamp("TOT_F3_13");
        }

        /// <summary>
        /// nStatut[n] is one-based, as the field codes d1[n] are.
        /// </summary>
        private void ucPageDeux1_statutCountChangedEvent(ucD1 ucD1, int nStatut)
        {
            int n = ucPageDeux1.ucPageDeuxItemsContainer1.ucD1List.IndexOf(ucD1) + 1;
            if (n > 0) dataCompta.SetVarValue("nStatut[" + n.ToString() + "]", nStatut.ToString());
        }

        /// <summary>
        /// The comment of volet 9 is open from the second send on.
        /// </summary>
        private void MaintainVoletCommentaires()
        {
            ucPageNeuf1.MaintainComment(dataCompta.status, dataCompta.numDAP);
        }

        /// <summary>
        /// Lists the history folders that btSign1_Click fills (pathHisto), the latest send first, so
        /// that PrintLastSent finds it at index 0. Each item's Tag holds the archived PDF.
        /// </summary>
        private void HistoLoad()
        {
            listView1.Items.Clear();
            if (dataCompta.sPathData == "" || !Directory.Exists(dataCompta.sPathData)) return;

            List<string> lstHisto = new List<string>(Directory.GetDirectories(dataCompta.sPathData, "DAP-*-V*"));
            lstHisto.Sort();
            lstHisto.Reverse();
            foreach (string sDir in lstHisto)
            {
                string sName = sDir.TrimEnd('\\', '/');
                sName = sName.Substring(Math.Max(sName.LastIndexOf('\\'), sName.LastIndexOf('/')) + 1);
                // DAP-<début>-<fin>-V<nn>
                string[] vt = sName.Split('-');
                if (vt.Length != 4 || vt[1].Length != 8 || vt[2].Length != 8) continue;
                string sPDF = sDir.TrimEnd('\\') + "\\DAP-FORM.PDF";
                ListViewItem item = new ListViewItem("Envoi n°" + vt[3].Substring(1));
                item.SubItems.Add(vt[1].Substring(6, 2) + "/" + vt[1].Substring(4, 2) + "/" + vt[1].Substring(0, 4) + " - " + vt[2].Substring(6, 2) + "/" + vt[2].Substring(4, 2) + "/" + vt[2].Substring(0, 4));
                item.SubItems.Add(File.Exists(sPDF) ? File.GetLastWriteTime(sPDF).ToString("dd/MM/yyyy HH:mm") : "");
                item.Tag = sPDF;
                listView1.Items.Add(item);
            }
        }

        /// <summary>
        /// Opens the archived PDF of the selected send.
        /// </summary>
        private void listView1_DoubleClick(object sender, EventArgs e)
        {
            if (listView1.SelectedItems.Count == 0) return;
            string sPDF = (string)listView1.SelectedItems[0].Tag;
            if (File.Exists(sPDF))
            {
                // The desktop's program opens it: through the shell on Windows, through xdg-open
                // elsewhere, as Mono hands no document to it by itself.
                if (Environment.OSVersion.Platform == PlatformID.Unix)
                    System.Diagnostics.Process.Start("xdg-open", "\"" + sPDF + "\"");
                else
                    System.Diagnostics.Process.Start(sPDF);
            }
            else
                MessageBox.Show("Le fichier " + sPDF + " est introuvable !", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        /// <summary>
        /// Writes one line about the send into a log file of the data folder and uploads it to the
        /// FTP folder named by FTPLOG_SERVER in TALDERA.ini (none: the log stays local). The send
        /// has already succeeded, so a failed upload is only noted in the status line.
        /// </summary>
        private void FtpLog(string sCRPCEN, int numDAP, string sIDPlanete)
        {
            string sFileLog = dataCompta.sPathData + "DAP-LOG-" + sCRPCEN + "-" + DateTime.Now.ToString("yyyyMMddHHmmss") + ".TXT";
            File.WriteAllText(sFileLog, DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") + ";" + sCRPCEN + ";" + dataCompta.GetFieldValue("codeOfficeLORROZA") + ";" +
                dataCompta.GetFieldValue("office_statutdap") + ";" + (numDAP + 1).ToString() + ";" + sIDPlanete + ";" +
                dataCompta.GetFieldValue("logicielNom") + ";" + dataCompta.GetFieldValue("logicielVersion") + "\r\n");

            string sServer = global.ReadIni("PARAM", "FTPLOG_SERVER", "", "TALDERA.ini");
            if (sServer == "") return;
            if (!sServer.EndsWith("/")) sServer += "/";
            try
            {
                new MIROVEX.cFTPTool().ftpUpload(sFileLog, global.ReadIni("PARAM", "FTPLOG_USER", "anonymous", "TALDERA.ini"), global.ReadIni("PARAM", "FTPLOG_PASSWORD", "", "TALDERA.ini"), sServer);
            }
            catch (Exception ex)
            {
                lblStatus.Text = "Journal d'envoi non transmis : " + ex.Message;
            }
        }

        /// <summary>
        /// Hands the message to the window procedure of the control behind hWnd and returns once it
        /// is handled, as user32's SendMessage does for a window of this process.
        /// </summary>
        private static IntPtr SendMessage(IntPtr hWnd, int msg, IntPtr wParam, IntPtr lParam)
        {
            Control ctl = Control.FromHandle(hWnd);
            if (ctl != null)
                typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(ctl, new object[] { Message.Create(hWnd, msg, wParam, lParam) });
            return IntPtr.Zero;
        }
    }
}
