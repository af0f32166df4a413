/*
 * Drives one notary block of the declaration: it lays out a header, an identity and status panel
 * and an amounts panel, and locks fields to a formatted zero depending on the status lines and the
 * office regime. Status edits from ucStatut1 flow into EnableNbAction, while InitSuivantRegime
 * applies the regime rules and is called from outside. Height changes in ucStatut1 trigger SetUp,
 * which restacks the panels and reports the status count upward. Entering the LORROZA code field shows
 * entries from global.lstNoLORROZA; double-clicking one copies its code and names into the block and
 * fills the hidden start and end date fields shown as labels.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;

namespace TALDERA
{
    public partial class ucD1 : ucPage
    {
        /// <summary>
        /// Backs TitleVisible; SetUp reads it to decide whether panelItemD1_1 starts below the
        /// header or at the top.
        /// </summary>
        private Boolean _TitleVisible = true;

        /// <summary>
        /// Designer height of the whole control, captured in the constructor.
        /// </summary>
        int oriHeight = 0;
        /// <summary>
        /// Height of ucStatut1 right after InitializeComponent; SetUp grows panelItemD1_1 by
        /// however much the status list has grown beyond this.
        /// </summary>
        int oriStatusHeight = 0;
        /// <summary>
        /// Display-scaled height of panelItemD1_1 with its initial status lines, used as the base
        /// height in SetUp.
        /// </summary>
        int oriPanel1Height = 0;

        /// <summary>
        /// While true, EnableNbAction returns at once, so callers can change several status lines
        /// without re-locking fields after each change.
        /// </summary>
        public bool bSuspendEnableAction = false;

        public delegate void statutCountChangedEventHandler(int nStatut);
        public event statutCountChangedEventHandler statutCountChangedEvent;
        /// <summary>
        /// Relays the status line count to listeners; both ucStatut1's count change and every SetUp
        /// call end here.
        /// </summary>
        protected virtual void fireStatutCountChangedEvent(int nStatut)
        {
            if (statutCountChangedEvent != null)
            {
                statutCountChangedEvent(nStatut);
            }
        }

        public delegate void actionClickEventHandler(ucD1 ucD1, int iAction);
        public event actionClickEventHandler actionClickEvent;
        /// <summary>
        /// The event always carries this control as its sender.
        /// </summary>
        protected virtual void fireActionClickEvent(ucD1 ucD1, int iAction)
        {
            if (actionClickEvent != null)
            {
                actionClickEvent(this, iAction);
            }
        }
        public ucD1()
        {
            InitializeComponent();
            oriHeight = this.Height;
            // 195 is the designer height of panelItemD1_1, converted to display size.
            oriPanel1Height = Convert.ToInt32(global.convertToDisplaySize(this, 195));
            // Must be read before any status line is added, or SetUp's growth offset would start
            // from the wrong base.
            oriStatusHeight = ucStatut1.Height;

            ucStatut1.statutCountChangedEvent += new ucStatut.statutCountChangedEventHandler(ucStatut1_statutCountChangedEvent);
            // The designer hides the add/remove bar; it is shown once the control is built.
            ucAddRemove1.Visible = true;
        }
        
        void ucStatut1_statutCountChangedEvent(int nStatut)
        {
            fireStatutCountChangedEvent(nStatut);

        }
        
        public void FocusFirst()
        {
            ucChamp1.Focus();
        }
        
        public void EnableNbAction()
        {
            if (bSuspendEnableAction) return;
            // ParentForm must be an fDAP or this cast throws; once the form reports bJustSigned,
            // the locks are left as they are.
            if (((fDAP)this.ParentForm).bJustSigned) return;

            // Share counts depend only on the last status line: for example "Notaire individuel"
            // blanks and locks ucChamp17 and ucChamp4, while any other status enables them.
            string stat = ucStatut1.lastStatus.sStatus;
            bool b = (stat != "Notaire individuel" && stat != "Notaire salarié non associé");
            if (!b)
            {
                ucChamp17.setValue("");
                ucChamp17.RaiseEventValueChanged();
                ucChamp4.setValue("");
                ucChamp4.RaiseEventValueChanged();
            }
            ucChamp17.Enabled = b;
            ucChamp4.Enabled = b;

            b = true;
            // The other locks look at every status line through lstLibStatut. A locked field gets
            // a formatted zero; a field that goes from locked back to enabled is blanked, so the
            // zero is not kept as if it had been typed.
            if (!lstLibStatut().Contains("Notaire salarié non associé"))
            {
                ucChamp12.setValue(global.FormatMontant((0).ToString()));
                ucChamp12.RaiseEventValueChanged();
                b = false;
            }
            else { if (!ucChamp12.Enabled && b) { ucChamp12.setValue(""); ucChamp12.RaiseEventValueChanged(); } }
            ucChamp12.Enabled = b;

            string infoRejeu;
            // The interest field is only evaluated when AppDAP exists; otherwise ucChamp9 keeps
            // its current state.
            if (global.data.AppDAP != null)
            {
                infoRejeu = "";
                b = true;
                if (global.data.AppDAP.fDAP.isAlsaceMoselle() || global.data.AppDAP.fDAP.isINDIV() || global.data.AppDAP.fDAP.isSDN())
                {
                    ucChamp9.setValue(global.FormatMontant((0).ToString()));
                    ucChamp9.RaiseEventValueChanged();
                    b = false;
                    infoRejeu = "Notaire " + ucChampRef.getValue() + " : intérêts bloqués car Alsace-Moselle ou individuel ou SDN";
                }
                else
                {
                    if (!ucChamp9.Enabled && b) { ucChamp9.setValue(""); ucChamp9.RaiseEventValueChanged(); }
                    infoRejeu = "Notaire " + ucChampRef.getValue() + " : intérêts saisissables car pas Alsace-Moselle, ni individuel, ni SDN";
                }
                ucChamp9.Enabled = b;
            }

            b = true;
            // ucChamp11 is open when at least one line has one of these three statuses.
            if (!lstLibStatut().Contains("PDG, DG ou Gérant de SEL") && !lstLibStatut().Contains("Notaire associé en SCP") && !lstLibStatut().Contains("Notaire associé salarié"))
            {
                ucChamp11.setValue(global.FormatMontant((0).ToString()));
                ucChamp11.RaiseEventValueChanged();
                b = false;
            }
            else { if (!ucChamp11.Enabled && b) { ucChamp11.setValue(""); ucChamp11.RaiseEventValueChanged(); } }
            ucChamp11.Enabled = b;
        }

        /// <summary>
        /// Force Enter on all fields even if not enabled
        /// </summary>
        public void EnableAll()
        {
            ucChamp17.Enabled = true;
            ucChamp4.Enabled = true;
            ucChamp12.Enabled = true;
            ucChamp11.Enabled = true;
            ucChamp9.Enabled = true;
        }

        public void SetUp()
        {
            // Example: status list grows from 29 to 58 pixels, so dif is 29 and panelItemD1_1
            // becomes oriPanel1Height + 29; everything below is then stacked from that new height.
            int dif = ucStatut1.Height - oriStatusHeight;
            if (TitleVisible) panelItemD1_1.Top = panelTitreD1.Top + panelTitreD1.Height; else panelItemD1_1.Top = 0;
            panelItemD1_1.Height = oriPanel1Height + dif;

            panelItemD1_2.Top = panelItemD1_1.Top + panelItemD1_1.Height;
            ucAddRemove1.Top = panelItemD1_2.Top + panelItemD1_2.Height;
            // The control's own height follows the stack, so a parent laying out several blocks
            // sees the new size.
            this.Height = ucAddRemove1.Top + ucAddRemove1.Height;

            fireStatutCountChangedEvent(ucStatut1.nStatut);
        }


        private void ucStatut1_SizeChanged(object sender, EventArgs e)
        {
            SetUp();
        }


        public bool TitleVisible
        {
            get
            {
                return _TitleVisible;
            }
            // The setter always applies visibility and runs SetUp, even when the value has not
            // changed.
            set
            {
                if (value != _TitleVisible)
                {
                    _TitleVisible = value;
                }
                panelTitreD1.Visible = _TitleVisible;
                SetUp();
            }
        }


        #region leButton
        private void button1_Click(object sender, EventArgs e)
        {
            string sndDt = "";
            // Dates are turned into yyyyMMdd strings so an ordinal compare orders them. If a parse
            // fails its string stays empty.
            try { DateTime dt = Convert.ToDateTime(ucStatut1.lastStatus.sDateFin); sndDt = dt.ToString("yyyyMMdd"); }
            catch { }
            string firstDt = "";
            try { DateTime dt = Convert.ToDateTime(global.GetFieldValue("periodeFin")); firstDt = dt.ToString("yyyyMMdd"); }
            catch { }
            // Example: last line ends 30/06/2013 and the period ends 31/12/2013, so "20130630" <
            // "20131231" and a line is added. A blank last end date also compares lower, but a
            // failed period end date prevents adding.
            if (sndDt.CompareTo(firstDt) < 0)
            {
                ucStatut1.nStatut++;
                ucStatut1.SetFocusLastLine();
            }
        }

        private void button2_Click(object sender, EventArgs e)
        {
            ucStatut1.nStatut--;
        }
        #endregion

        private void ucAddRemove1_actionClickEvent(ucAddRemove ucAddRemove, int iAction)
        {
            fireActionClickEvent(this, iAction);
        }

        public List<string> lstLibStatut()
        {
            List<string> list = new List<string>();
            // Reads the first nStatut combos, so lstCombo must hold at least that many entries.
            for (int i = 0; i < ucStatut1.nStatut; i++) list.Add(ucStatut1.lstCombo[i].getValue());
            return list;
        }

        /// <summary>
        /// sRef must contain a '/' or the split below throws. Example: "2/3" shows "(suite)" and
        /// the insert wording; "3/3" is the last block, so the link reads as an append.
        /// </summary>
        public void SetRef(string sRef)
        {
            ucChampRef.setValue(sRef);
            if (!sRef.StartsWith("1/")) ucChampSuite.setValue("(suite)");
            else
            {
                ucChampSuite.setValue("");
            }

            string[] refsplit = sRef.Split('/');
            if (refsplit[0] == refsplit[1]) ucAddRemove1.lnkAction1.Text = ucAddRemove1.lnkAction1.Text.Replace("Insérer un notaire dans le", "Ajouter un notaire au");
            else ucAddRemove1.lnkAction1.Text = ucAddRemove1.lnkAction1.Text.Replace("Ajouter un notaire au", "Insérer un notaire dans le");
        }

        public void NbPartsToBlank()
        {
            ucChamp17.setValue(""); ucChamp17.RaiseEventValueChanged();
            ucChamp4.setValue(""); ucChamp4.RaiseEventValueChanged();
        }

        /// <summary>
        /// Initialise tous le champs
        /// </summary>
        public void InitToBlank()
        {
            // Each field is blanked and its change event raised, the same pairing used throughout.
            ucChamp6.setValue(""); ucChamp6.RaiseEventValueChanged();
            ucChamp7.setValue(""); ucChamp7.RaiseEventValueChanged();
            ucChamp8.setValue(""); ucChamp8.RaiseEventValueChanged();
            ucChamp9.setValue(""); ucChamp9.RaiseEventValueChanged();
            ucChamp10.setValue(""); ucChamp10.RaiseEventValueChanged();
            ucChamp11.setValue(""); ucChamp11.RaiseEventValueChanged();
            ucChamp12.setValue(""); ucChamp12.RaiseEventValueChanged();
        }

        public void InitSuivantRegime(string sRegime, enumStatusDAP status)
        {
            // A null regime leaves every field untouched. Unlike EnableNbAction, this method reads
            // global.data.AppDAP without a null check.
            if (sRegime == null) return;

            if (global.data.AppDAP.fDAP.isAlsaceMoselle() || global.data.AppDAP.fDAP.isINDIV() || global.data.AppDAP.fDAP.isSDN())
            {
                ucChamp9.Enabled = false; // géré par EnableNbAction, mais ici aussi par sécurité
                ucChamp9.setValue(global.FormatMontant((0).ToString()));
                ucChamp9.RaiseEventValueChanged();
            }
            else
            {
                // Only a disabled field still showing the formatted zero is blanked before
                // enabling, so a real entry survives.
                if (!ucChamp9.Enabled && ucChamp9.getValue() == global.FormatMontant("0")) { ucChamp9.setValue(""); ucChamp9.RaiseEventValueChanged(); }
                ucChamp9.Enabled = true;
            }

            // IS : le bénéfice n'a pas été réparti ==> bénéfice distribuable
            ucChamp6.Enabled = sRegime != "IS" && status != enumStatusDAP.sentDAP;
            // ucChamp6 and ucChamp10 are mutually exclusive by regime, and both are disabled once
            // the declaration is sent.
            ucChamp10.Enabled = sRegime == "IS" && status != enumStatusDAP.sentDAP;
            // Zeros are forced only before sending, so a sent declaration keeps its stored
            // amounts.
            if (status != enumStatusDAP.sentDAP)
            {
                if (!ucChamp10.Enabled) { ucChamp10.setValue(global.FormatMontant((0).ToString())); ucChamp10.RaiseEventValueChanged(); }
                if (!ucChamp6.Enabled) { ucChamp6.setValue(global.FormatMontant((0).ToString())); ucChamp6.RaiseEventValueChanged(); }
            }
        }

        public void ActionShowHide(int iAction, bool bVisible)
        {
            ucAddRemove1.ActionShowHide(iAction, bVisible);
        }

        private void ucStatut1_statutChangedEvent()
        {
            // Any change to a status line re-runs the field locks.
            EnableNbAction();
        }

        #region DrawItem du listBox1

        private void ucChamp1_Enter(object sender, EventArgs e)
        {
            // Lists every lstNoLORROZA entry and preselects the one whose first six characters equal
            // the current code; if several match, the last one is selected. Entries need at least
            // six characters.
            if (global.lstNoLORROZA.Count > 0)
            {
                listBox1.Items.Clear();
                for (int i = 0; i < global.lstNoLORROZA.Count; i++)
                {
                    listBox1.Items.Add(global.lstNoLORROZA[i]);
                    string t = global.lstNoLORROZA[i].Substring(0, 6);
                    if (ucChamp1.getValue() == t)
                    {
                        listBox1.SelectedIndex = listBox1.Items.Count - 1;
                        string ss = listBox1.SelectedItem.ToString().Split('@')[0];
                    }
                }
                listBox1.Visible = true;
            }
        }

        private void ucChamp1_Leave(object sender, EventArgs e)
        {
            // Focus() tries to move focus into the list. The list is hidden if that fails or if
            // the field was left with Tab, in which case focus goes on to the name field.
            if (!listBox1.Focus() || ucChamp1.bTabKey)
            {
                bool deplaceFocus = ucChamp1.bTabKey;
                // Reset here so a later Leave without Tab is not treated as one.
                ucChamp1.bTabKey = false;
                listBox1.Visible = false;
                if (deplaceFocus) { ucChamp2.Focus(); }
            }
        }
        
        private void listBox1_DoubleClick(object sender, EventArgs e)
        {
            // Requires a selected item with at least three '@' fields: code, name and first name.
            string a = listBox1.SelectedItem.ToString();
            string[] aa = a.Split('@');
            ucChamp1.setValue(aa[0].Trim());
            if (ucChamp2.getValue() == "") { ucChamp2.setValue(aa[1].Trim()); }
            else
            {
                // A filled name is replaced only after confirmation, and only when it differs
                // ignoring case and surrounding spaces.
                if (ucChamp2.getValue().Trim().ToUpper() != aa[1].Trim().ToUpper())
                    if (MessageBox.Show("Le nom associé à ce numéro LORROZA dans le FICEN est '" + aa[1].Trim() + "'.\r\n\r\n" + "Voulez-vous remplacer '" + ucChamp2.getValue() + "' par '" + aa[1].Trim() + "' ?",
                     "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                        ucChamp2.setValue(aa[1].Trim());
            }

            if (ucChamp3.getValue() == "") { ucChamp3.setValue(aa[2].Trim()); }
            else
            {
                if (ucChamp3.getValue().Trim().ToUpper() != aa[2].Trim().ToUpper())
                    if (MessageBox.Show("Le prénom associé à ce numéro LORROZA dans le FICEN est '" + aa[2].Trim() + "'.\r\n\r\n" + "Voulez-vous remplacer '" + ucChamp3.getValue() + "' par '" + aa[2].Trim() + "' ?",
                     "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                        ucChamp3.setValue(aa[2].Trim());
            }
            // Called directly so the FICEN dates and labels follow the newly chosen code.
            ucChamp1_valueChangedEvent(ucChamp1);

            listBox1.Visible = false;
            ucChamp2.Focus();
        }

        private void listBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
        }

        private void listBox1_Leave(object sender, EventArgs e)
        {
            listBox1.Visible = false;
        }

        private void listBox1_DrawItem(object sender, DrawItemEventArgs e)
        {
            RectangleF border = new RectangleF();
            border.Height = 14;
            // 14 matches the list's ItemHeight; example: index 5 with TopIndex 3 draws at Y = 28.
            border.Y = 0 + ((e.Index - ((ListBox)sender).TopIndex) * border.Height);
            border.X = 0;
            border.Width = listBox1.Width;

            Color color = Color.Black;
            Color background = Color.White;
            if ((e.State & DrawItemState.Selected) == DrawItemState.Selected)
            {
                color = System.Drawing.Color.White;
                background = Color.FromKnownColor(KnownColor.Highlight);
            }
            using (SolidBrush bgBrush = new SolidBrush(background)) e.Graphics.FillRectangle(bgBrush, border);

            if ((e.State & DrawItemState.Focus) == DrawItemState.Focus) e.DrawFocusRectangle();

            // Needs five '@' fields; the line reads "code  -  name first name (du start au end)",
            // and the Trim drops the trailing space when the first name is empty.
            string[] lst = listBox1.Items[e.Index].ToString().Split('@');
            string sTempo = lst[0].Trim() + "  -  " + lst[1].Trim() + " " + lst[2].Trim();
            sTempo = sTempo.Trim();
            sTempo = sTempo + " (du " + lst[3].Trim() + " au " + lst[4].Trim() + ")";
            using (Font itemFont = new Font(listBox1.Font.Name, 9, FontStyle.Regular))
            using (SolidBrush textBrush = new SolidBrush(color))
                e.Graphics.DrawString(sTempo, itemFont, textBrush, border);
        }

        private void listBox1_VisibleChanged(object sender, EventArgs e)
        {
            // The double-click hint label is shown and hidden together with the list.
            label2.Visible = listBox1.Visible;
        }

        #endregion

        #region listLORROZA + DtDeb + DtFin

        public void ucChamp1_valueChangedEvent(ucChamp ucChamp)
        {
            // Both dates are cleared first, so a code with no match in lstNoLORROZA leaves them and
            // their labels blank; with several matches the last one wins.
            ucDtDeb.setValue("");
            ucDtFin.setValue("");
            if (global.lstNoLORROZA.Count > 0)
            {
                for (int i = 0; i < global.lstNoLORROZA.Count; i++)
                {
                    string t = global.lstNoLORROZA[i].Substring(0, 6);
                    if (ucChamp1.getValue() == t)
                    {
                        string[] ss = global.lstNoLORROZA[i].Split('@');
                        ucDtDeb.setValue(ss[3]);
                        ucDtFin.setValue(ss[4]);
                    }
                }
            }
            // The label handlers are called directly so the labels follow the dates set here.
            ucDtDeb_valueChangedEvent(ucDtDeb);
            ucDtFin_valueChangedEvent(ucDtFin);
        }

        private void ucDtDeb_valueChangedEvent(ucChamp ucChamp)
        {
            // A blank date gives an empty label instead of "(selon FICEN : )".
            if (ucDtDeb.getValue() == "") lblSelon1.Text = "";
            else lblSelon1.Text = "(selon FICEN : " + ucDtDeb.getValue() + ")";
        }
        private void ucDtFin_valueChangedEvent(ucChamp ucChamp)
        {
            if (ucDtFin.getValue() == "") lblSelon2.Text = "";
            else lblSelon2.Text = "(selon FICEN : " + ucDtFin.getValue() + ")";
        }
        #endregion
    }
}
