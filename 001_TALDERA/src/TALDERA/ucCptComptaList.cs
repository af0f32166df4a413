/*
 * The revenue-account remapping grid: one ucCptCompta row per revenue account of the trial
 * balance (roots 7061, 7062, 7064 and 7096, the accounts the rows offer roots for). The grid owns
 * what a row cannot see alone: each time a row proposes a number it marks the rows whose number
 * is already proposed by another row (bDoublon) or used by another account of the balance
 * (bInterdit), and it counts for a row how many other rows share the root it has just taken. Once
 * every row is confirmed and none is in error, Apply keeps the result in dataCompta.cptRenum,
 * which the host reads back. Edit shows the grid in a dialog, as the host reaches it through
 * AppDAP.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    public class ucCptComptaList : UserControl
    {
        private cDataPMS dataCompta = null;
        public List<ucCptCompta> lstRows = new List<ucCptCompta>();
        private Panel pnlRows;
        public Button btnValider;

        public ucCptComptaList(cDataPMS dataCompta)
        {
            this.dataCompta = dataCompta;

            pnlRows = new Panel();
            pnlRows.Dock = DockStyle.Fill;
            pnlRows.AutoScroll = true;
            btnValider = new Button();
            btnValider.Text = "Valider le tableau";
            btnValider.Dock = DockStyle.Bottom;
            btnValider.Height = 30;
            btnValider.Click += new EventHandler(btnValider_Click);
            Controls.Add(pnlRows);
            Controls.Add(btnValider);
            Size = new Size(960, 560);

            // The balance's own numbers are kept in the row's Tag; the row is given the number on
            // eight characters, the length its suffix arithmetic reads.
            List<cCompte> lstCpt = new List<cCompte>(dataCompta.balance.lstCpt);
            lstCpt.Sort(new cCompteComparer());
            foreach (cCompte c in lstCpt)
            {
                if (!(c.numero.StartsWith("7061") || c.numero.StartsWith("7062") || c.numero.StartsWith("7064") || c.numero.StartsWith("7096")))
                    continue;
                ucCptCompta row = new ucCptCompta(406, 405, c.numero.PadRight(8, '0'), c.libelle, (double)c.debit, (double)c.credit, c.bCloSaisie);
                row.Tag = c;
                row.Top = lstRows.Count * row.Height;
                row.nCptValidateEvent += new ucCptCompta.nCptValidateEventHandler(row_nCptValidateEvent);
                row.countRacineEvent += new ucCptCompta.countRacineEventHandler(row_countRacineEvent);
                pnlRows.Controls.Add(row);
                lstRows.Add(row);
            }
        }

        /// <summary>
        /// Lets every row propose its account, in the order of the balance, then marks the
        /// clashes. Run once the grid is shown, since a hidden row raises no validate event.
        /// </summary>
        public void AutoSelectAll()
        {
            foreach (ucCptCompta row in lstRows)
                if (row.cbPCN.SelectedIndex == 0)
                    row.AutoSelect();
            CheckRows();
        }

        private void row_nCptValidateEvent(ucCptCompta ucCptCompta)
        {
            CheckRows();
        }

        private void row_countRacineEvent(ucCptCompta ucCptCompta, ref int count)
        {
            foreach (ucCptCompta row in lstRows)
                if (row != ucCptCompta && row.sNewNCpt != "" && row.label1.Text == ucCptCompta.label1.Text)
                    count++;
        }

        /// <summary>
        /// A proposed number is a duplicate when another row proposes it too, and forbidden when
        /// another account of the balance already bears it.
        /// </summary>
        public void CheckRows()
        {
            foreach (ucCptCompta row in lstRows)
            {
                bool bDoublon = false, bInterdit = false;
                if (row.sNewNCpt != "")
                {
                    foreach (ucCptCompta other in lstRows)
                        if (other != row && other.sNewNCpt == row.sNewNCpt) bDoublon = true;
                    foreach (cCompte c in dataCompta.balance.lstCpt)
                        if (c != row.Tag && c.numero.PadRight(8, '0') == row.sNewNCpt) bInterdit = true;
                }
                row.bDoublon = bDoublon;
                row.bInterdit = bInterdit;
            }
        }

        /// <summary>
        /// Keeps the remapping in dataCompta.cptRenum: old number and label, new number (000000
        /// for an account closed at year end) and label of the chosen root, and the balance.
        /// Returns "" when kept, otherwise why not; nothing is kept until every row is confirmed
        /// and none is in error.
        /// </summary>
        public string Apply()
        {
            CheckRows();
            foreach (ucCptCompta row in lstRows)
            {
                cCompte c = (cCompte)row.Tag;
                if (row.cbPCN.SelectedIndex == 0 || row.sTooltip != "" || !row.chkUserConfirme.Checked)
                    return "Le compte " + c.numero + " (" + c.libelle + ") n'est pas confirmé ou est en erreur.";
            }

            dataCompta.cptRenum.items.Clear();
            foreach (ucCptCompta row in lstRows)
            {
                cCompte c = (cCompte)row.Tag;
                CptPCN pcn = (CptPCN)row.cbPCN.SelectedItem;
                string sNew = pcn.sNCPT == "000000" ? "000000" : row.sNewNCpt;
                dataCompta.cptRenum.AddItem(new cDAPCptRenum(c.numero, c.libelle, sNew, pcn.sLibelle, c.credit - c.debit));
            }
            dataCompta.cptRenum.SortOnNewNCPT();
            return "";
        }

        private void btnValider_Click(object sender, EventArgs e)
        {
            string sErr = Apply();
            if (sErr != "")
                MessageBox.Show(sErr, "Comptes de produits", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            else if (FindForm() != null)
                FindForm().DialogResult = DialogResult.OK;
        }

        /// <summary>
        /// Shows the grid of the balance's revenue accounts in a dialog; true when the remapping
        /// was validated and kept in dataCompta.cptRenum.
        /// </summary>
        public static bool Edit(cDataPMS dataCompta)
        {
            Form f = new Form();
            f.Text = "Correspondance des comptes de produits";
            ucCptComptaList uc = new ucCptComptaList(dataCompta);
            uc.Dock = DockStyle.Fill;
            f.ClientSize = uc.Size;
            f.Controls.Add(uc);
            f.Shown += delegate { uc.AutoSelectAll(); };
            return f.ShowDialog() == DialogResult.OK;
        }
    }
}
