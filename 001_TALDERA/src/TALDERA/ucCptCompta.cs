/*
 * Drives one row of the revenue-account remapping grid. The constructor fills cbPCN with candidate
 * roots chosen from the account's prefix and global.versionSchema. AutoSelect then picks one from
 * the account number and label, and the user can adjust the suffix in maskedTextBox1.
 * cbPCN_SelectedIndexChanged is the hub: it rebuilds root and suffix, colours the result, stores
 * it in sNewNCpt and raises nCptValidateEvent for the owner. bDoublon and bInterdit are public
 * flags whose setters call SetError, which colours the number, shows the error icon and decides
 * whether the row may be confirmed.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Permet la saisie d'une ligne de la balance corrigée.
    /// </summary>
    public partial class ucCptCompta : UserControl
    {
        #region événement que l'utilisateur peut intercepter

        /// <summary>
        /// Le compte n'est plus en édition.
        /// </summary>
        /// <param name="ucCptCompta"></param>
        public delegate
        void nCptValidateEventHandler(ucCptCompta ucCptCompta);
        /// <summary>
        /// Le compte n'est plus en édition.
        /// </summary>
        public event nCptValidateEventHandler nCptValidateEvent;

        /// <summary>
        /// Le compte n'est plus en édition.
        /// </summary>
        /// <param name="ucCptCompta"></param>
        protected virtual void fireNCptValidateEvent(
            ucCptCompta ucCptCompta)
        {
            // Refreshed here so every subscriber reads the number currently shown, the root from
            // label1 plus the suffix, rather than a value left from an earlier change.
            sNewNCpt = label1.Text + maskedTextBox1.Text;
            // Event will be null if there are no subscribers
            if (nCptValidateEvent != null)
                nCptValidateEvent(this);
        }

        /// <summary>
        /// Lets subscribers count, through the ref argument, how many rows share the root this row
        /// has just taken. cbPCN_SelectedIndexChanged starts the count at 0 and renumbers when it
        /// comes back above 0.
        /// </summary>
        public delegate
        void countRacineEventHandler(ucCptCompta ucCptCompta, ref int count);
        public event countRacineEventHandler countRacineEvent;

        /// <summary>
        /// Leaves count unchanged when nobody subscribes, so the row then behaves as if its root
        /// were unshared.
        /// </summary>
        protected virtual void fireCountRacineEvent(
            ucCptCompta ucCptCompta, ref int count)
        {
            // Event will be null if there are no subscribers
            if (countRacineEvent != null)
                countRacineEvent(this, ref count);
        }

        /// <summary>
        /// Raised when this row takes a root already used by other rows, or 706470, and its own
        /// number did not already start with that root; the row then restarts its suffix at 10, or
        /// at 1 for a seven-character root.
        /// </summary>
        public delegate
        void renumRacineEventHandler(ucCptCompta ucCptCompta);
        public event renumRacineEventHandler renumRacineEvent;

        /// <summary>
        /// Called before the row sets its own restart suffix, so subscribers see the suffix as it
        /// stood before that reset.
        /// </summary>
        protected virtual void fireRenumRacineEvent(
            ucCptCompta ucCptCompta)
        {
            // Event will be null if there are no subscribers
            if (renumRacineEvent != null)
                renumRacineEvent(this);
        }
        #endregion

        /// <summary>
        /// Colour chosen by the last root change (navy, orange or the panel's); SetError restores
        /// it once an error clears.
        /// </summary>
        private Color currentColor;
        /// <summary>
        /// Backing field for bDoublon; it is written only through the property so SetError always
        /// runs.
        /// </summary>
        private bool _bDoublon;
        /// <summary>
        /// Backing field for bInterdit, written only through the property for the same reason.
        /// </summary>
        private bool _bInterdit;
        /// <summary>
        /// Raw debit and credit of the trial-balance line. When they are equal the 000000 closing
        /// entry is offered, and when both are 0 AutoSelect may choose it by itself.
        /// </summary>
        public double debit;
        public double credit;
        /// <summary>
        /// Proposed number, root plus suffix; it becomes empty while the placeholder or 000000 is
        /// selected. SetError looks it up in the balance to name a clashing account.
        /// </summary>
        public string sNewNCpt = "";
        /// <summary>
        /// Error text built by SetError and shown by the hover label; an empty string means the row
        /// has no error.
        /// </summary>
        public string sTooltip = "";
        /// <summary>
        /// When true, the automatic renumbering loop in cbPCN_SelectedIndexChanged also runs for
        /// changes coming from the suffix box, which otherwise only display the error.
        /// </summary>
        public bool bSuspendTest1 = false;
        private bool bCloSaisie; // Indique si le schéma contient un compte spécial pour clôturer la saisie des comptes non utilisés dans le courant de l'exercice

        /// <summary>
        /// Designer defaults: the eight-character dummy number keeps the Substring calls, which
        /// read characters 6 and 7, in range.
        /// </summary>
        public ucCptCompta()
            : this(406, 405, "xxxxxxxx", "yyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyyy", 0, 0, false)
        {
        }

        /// <summary>
        /// iCol2Left and iCol2Width place and size the combo column. sNCptCpta must have at least
        /// eight characters, since the 706430 path and root changes read its trailing digits by
        /// fixed position.
        /// </summary>
        public ucCptCompta(int iCol2Left, int iCol2Width, string sNCptCpta, string sIntitule, double debit, double credit, bool bCloSaisie)
        {
            // The designer controls must exist before any of the layout and list building below.
            InitializeComponent();
            this.debit = debit;
            this.credit = credit;
            this.bCloSaisie = bCloSaisie;
            lblNCpt.AutoSize = true;

            // Gaps and sizes are passed through global.convertToDisplaySize so the layout follows
            // this control's display scaling.
            lblIntitule.Left = lblNCpt.Left + lblNCpt.Width + Convert.ToInt32(global.convertToDisplaySize(this, 10));

            panel1.Left = iCol2Left;
            // The panel is the combo width plus room for the root label and the suffix box to its
            // right.
            panel1.Width = iCol2Width + Convert.ToInt32(global.convertToDisplaySize(this, 80));
            panel1.Height = Convert.ToInt32(global.convertToDisplaySize(this, 22));
            cbPCN.Width = iCol2Width;
            cbPCN.Height = Convert.ToInt32(global.convertToDisplaySize(this, 21));
            // The root label starts just past the combo's right edge; label1_TextChanged then
            // keeps the suffix box attached to the label's end.
            label1.Left = cbPCN.Width + 10;
            label1.Width = Convert.ToInt32(global.convertToDisplaySize(this, 43));
            // Wheel scrolling over the closed list is swallowed by cbPCN_MouseWheel, so scrolling
            // the grid cannot silently change a row's mapping.
            cbPCN.MouseWheel += new MouseEventHandler(cbPCN_MouseWheel);
            // Index 0 is always this placeholder. AutoSelect, SetError and the selection handler
            // all treat SelectedIndex 0 as nothing chosen yet.
            cbPCN.Items.Add(new CptPCN("??????", "<sélectionner le compte correspondant>".ToUpper()));
            // The autoselect button, the balance and its caption are laid out right to left from
            // the panel, each 10 scaled units from the next.
            btnAutoSelect.Left = panel1.Left - btnAutoSelect.Width - Convert.ToInt32(global.convertToDisplaySize(this, 10));
            lblSolde.Left = btnAutoSelect.Left - lblSolde.Width - Convert.ToInt32(global.convertToDisplaySize(this, 10));
            label2.Left = lblSolde.Left - label2.Width - Convert.ToInt32(global.convertToDisplaySize(this, 10));

            // Candidate roots depend on the account's four-digit prefix and on
            // global.versionSchema: 2015 gets its own list, any other version the default one. An
            // account matching none of these prefixes gets only the placeholder and possibly the
            // 000000 entry.
            if (sNCptCpta.StartsWith("7061"))
            {
                switch (global.versionSchema)
                {
                    case 2015:
                        cbPCN.Items.Add(new CptPCN("706110", "70611 - Emoluments fixes - Actes".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706120", "70612 - Emoluments fixes - Formalités".ToUpper()));
                        break;
                    default:
                        cbPCN.Items.Add(new CptPCN("706110", "70611 - Emoluments fixes - Actes".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706120", "70612 - Emoluments fixes - Formalités".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706129", "706129 - Ecrêtement sur émol. de ormalités".ToUpper()));
                        break;
                }
            }

            if (sNCptCpta.StartsWith("7096"))
            {
                switch (global.versionSchema)
                {
                    case 2015:
                        cbPCN.Items.Add(new CptPCN("709611", "709611 - Remises s/émol. fixes - Clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709615", "709615 - Remises s/émol. fixes - Parents et collaborateurs".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709621", "709621 - Remises s/émol. prop. - Partielles, clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709622", "709622 - Remises s/émol. prop. - Totales, clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709625", "709625 - Remises s/émol. prop. - Part., parents et collaborateurs".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709626", "709626 - Remises s/émol. prop. - Tot., parents et collaborateurs".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709641", "709641 - Remises s/honoraires - Clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709645", "709645 - Remises s/honoraires - Parents et collaborateurs".ToUpper()));
                        break;
                    default:
                        cbPCN.Items.Add(new CptPCN("709611", "709611 - Remises tot. s/émol. et hono. - Clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709615", "709615 - Remises tot. s/émol. et hono. - Parents et collaborateurs".ToUpper()));
                        // Seven-character roots take a one-digit suffix, so the full number still
                        // has eight characters; cbPCN_SelectedIndexChanged detects them by label1
                        // having length 7.
                        cbPCN.Items.Add(new CptPCN("7096210", "7096210 - Remises part. s/émol. - Clients - 10%".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("7096211", "7096211 - Remises part. s/émol. - Clients - 40%".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709622", "709622 - Remises tot. s/émol. prop. - Clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("7096250", "7096250 - Remises part. s/émol. - Parents et collaborateurs - 10%".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("7096251", "7096251 - Remises part. s/émol. - Parents et collaborateurs - 40%".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709626", "709626 - Remises tot. s/émol. prop. - Parents et collaborateurs".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709641", "709641 - Remises tot. s/honoraires - Clients".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("709645", "709645 - Remises tot. s/honoraires - Parents et collaborateurs".ToUpper()));
                        break;
                }
            }


            if (sNCptCpta.StartsWith("7062"))
            {
                switch (global.versionSchema)
                {
                    case 2015:
                        cbPCN.Items.Add(new CptPCN("706201", "706201 - Emoluments de ventes".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706202", "706202 - Emoluments de crédit".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706203", "706203 - Emoluments de soc. soumises à pub. foncière".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706204", "706204 - Emoluments d'actes familiaux et de successions".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706205", "706205 - Emoluments de négociation".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706206", "706206 - Emoluments de transaction".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706208", "706208 - Emoluments proportionnels divers".ToUpper()));
                        break;
                    default:
                        cbPCN.Items.Add(new CptPCN("706201", "706201 - Emoluments de ventes".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("7062019", "7062019 - Ecrêtement s/émoluments de ventes".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706202", "706202 - Emoluments de crédit".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706203", "706203 - Emoluments de soc. soumises à pub. foncière".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706204", "706204 - Emoluments d'actes familiaux et de successions".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706205", "706205 - Emoluments de négociation".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706206", "706206 - Emoluments de transaction".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706208", "706208 - Emoluments proportionnels divers".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("7062089", "7062089 - Ecrêtement s/émoluments proportionnels divers".ToUpper()));
                        break;
                }
            }
            if (sNCptCpta.StartsWith("7064"))
            {
                switch (global.versionSchema)
                {
                    case 2015:
                        cbPCN.Items.Add(new CptPCN("706410", "706410 - Négociation secteur libéralisé".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706421", "706421 - Ventes de fonds de commerce".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706422", "706422 - Baux du secteur libéralisé".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706423", "706423 - Droits spécifiques des sociétés (conseils, statuts)".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706430", "706430 - Droits de recettes - gérance".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706440", "706440 - Expertises".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706451", "706451 - Conseil patrimonial - consultation, analyse".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706460", "706460 - Conseil aux associations et collectivités".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706470", "706470 - Autres conseils juridiques et fiscaux".ToUpper()));
                        break;
                    default:
                        cbPCN.Items.Add(new CptPCN("706405", "706405 - Honoraires de négociation".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706406", "706406 - Honoraires de transaction".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706407", "706407 - Contrats de louage d'ouvrage et d'industrie".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706408", "706408 - Ventes par adjudication volontaire de meubles".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706410", "706410 - Négociation ventes de fonds de commerce".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706421", "706421 - Ventes de fonds de commerce".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706422", "706422 - Baux commerciaux".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706423", "706423 - Droits spécifiques des sociétés (conseils, statuts)".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706430", "706430 - Droits de recettes - gérance".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706440", "706440 - Expertises".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706451", "706451 - Consultations et analyses patrimoniales".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706460", "706460 - Conseil aux associations et collectivités".ToUpper()));
                        cbPCN.Items.Add(new CptPCN("706470", "706470 - Autres conseils juridiques et fiscaux".ToUpper()));
                        break;
                }
            }
            // Only lines whose debit equals their credit can be closed. The entry is always
            // appended last, which AutoSelect relies on when it selects Items.Count - 1.
            if (debit == credit)
                cbPCN.Items.Add(new CptPCN("000000", "000000 - Compte inutilisé, supprimé lors de la clôture d'exercice".ToUpper()));

            lblNCpt.Text = sNCptCpta;
            lblIntitule.Text = sIntitule;
            // Shown as credit minus debit, so a credit of 1500 and a debit of 250.5 display as
            // 1,249.50 under en-US. The 0.00 end of the pattern keeps a zero balance visible as
            // 0.00, and a debit balance gets a minus sign.
            lblSolde.Text = (credit - debit).ToString("###,###,###,##0.00");
            // Présélect : "<sélectionner le compte correspondant>"
            cbPCN.SelectedIndex = 0;
            // The confirmation box sits 4 pixels right of the panel and is shown on every row,
            // whether or not it may be ticked.
            chkUserConfirme.Location = new Point(panel1.Location.X + panel1.Width + 4, panel1.Top + chkUserConfirme.Height / 2);
            chkUserConfirme.Visible = true;
            // Accounts under 706430 keep their number: the root is forced to their first six
            // characters, the suffix to characters 6 and 7, and the row is confirmed and locked.
            // The suffix is set before ticking the box because maskedTextBox1_TextChanged unticks
            // it on every text change.
            if (NCptNonModifiable())
            {
                cbPCNSelect(lblNCpt.Text.Substring(0, 6));
                maskedTextBox1.Text = lblNCpt.Text.Substring(6, 2);
                maskedTextBox1_Leave(null, new EventArgs());
                chkUserConfirme.Checked = true;
                chkUserConfirme.Enabled = false;
            }
        }

        private void cbPCN_MouseWheel(object sender, MouseEventArgs e)
        {
            // The cast assumes the wheel event arrives as HandledMouseEventArgs; marking it
            // handled stops the combo from moving its selection.
            HandledMouseEventArgs h = (HandledMouseEventArgs)e;
            h.Handled = true;
        }

        // Cherche les comptes correspondants dans le plan comptable proposé 
        // (dans l'ordre du plan comptable)
        public void AutoSelect()
        {
            // Clôture automatique
            if (debit == credit)
                if (bCloSaisie) cbPCN.SelectedIndex = cbPCN.Items.Count - 1; // La dernière option de la liste est [000000 - Compte inutilisé, supprimé lors de la clôture d'exercice]
                                                                            // Sinon, il n'y a pas de compte adapté au schéma ou la clôture a été refusée par l'utilisateur :
                                                                            //  cette colonne reste vide, et le tri des comptes se fera à partir du contenu de la deuxième colonne.

            // Essaie de trouver un compte assez pertinent dans la liste des comptes affectés dans 
            // le schéma

            if (lblNCpt.Text.StartsWith("7061"))
                switch (global.versionSchema)
                {
                    // Every test below is guarded by SelectedIndex == 0, so the first rule that
                    // matches wins and the order of the tests is their priority. A 000000 choice
                    // made by the closing step above also blocks them all. In the 2015 schema a
                    // 7061 label containing acte goes to 70611, and anything else ends on the
                    // entry matching 70612.
                    case 2015:
                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("acte")))
                            cbPCNSelect("70611");
                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("form")))
                            cbPCNSelect("70612");
                        if (cbPCN.SelectedIndex == 0) cbPCNSelect("70612");
                        break;
                    // Default schema: accounts already numbered 706129 keep that root; the others
                    // go to 70611 when the label mentions acte and to the entry matching 70612 in
                    // every other case.
                    default:
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("706129")))
                            cbPCNSelect("706129");
                        else
                        {
                            if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("acte")))
                                cbPCNSelect("70611");

                            if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("70612")))
                                cbPCNSelect("70612");
                            if (cbPCN.SelectedIndex == 0) cbPCNSelect("70612");
                        }
                        break;
                }

            if (lblNCpt.Text.StartsWith("7096"))
                switch (global.versionSchema)
                {
                    // Discount accounts are matched on their own number rather than their label,
                    // so each one keeps the root it already starts with.
                    case 2015:
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709611")))
                            cbPCNSelect("709611");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709615")))
                            cbPCNSelect("709615");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709621")))
                            cbPCNSelect("709621");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709622")))
                            cbPCNSelect("709622");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709625")))
                            cbPCNSelect("709625");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709626")))
                            cbPCNSelect("709626");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709641")))
                            cbPCNSelect("709641");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709645")))
                            cbPCNSelect("709645");
                        break;
                    default:
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709611")))
                            cbPCNSelect("709611");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709615")))
                            cbPCNSelect("709615");

                        // 7096211 is tested before 709621 because the 709621 prefix also matches
                        // the 7096210 entry. An account 70962110 lands on 7096211, while 70962100
                        // falls through to the first entry whose text starts with 709621.
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7096211")))
                            cbPCNSelect("7096211");
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709621")))
                            cbPCNSelect("709621");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709622")))
                            cbPCNSelect("709622");

                        // 7096251 is tested before 7096250 for the same prefix reason, and both
                        // are named so each keeps its own seven-character root.
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7096251")))
                            cbPCNSelect("7096251");
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7096250")))
                            cbPCNSelect("7096250");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709626")))
                            cbPCNSelect("709626");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709641")))
                            cbPCNSelect("709641");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("709645")))
                            cbPCNSelect("709645");

                        break;
                }

            if (lblNCpt.Text.StartsWith("7062"))
                switch (global.versionSchema)
                {
                    // Proportional fees are matched on lower-cased label keywords in priority
                    // order: negotiation, sale, guarantee or loan or credit, company, family or
                    // estate, then transaction. A label such as Emoluments vente succession goes
                    // to 706201, because the sale test runs before the estate test.
                    case 2015:
                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("négo")) || (lblIntitule.Text.ToLower().Contains("nego"))))
                            cbPCNSelect("706205");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("vente")) || (lblIntitule.Text.ToLower().Contains("vte"))))
                            cbPCNSelect("706201");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("caut")) || (lblIntitule.Text.ToLower().Contains("prêt")) || (lblIntitule.Text.ToLower().Contains("pret")) || (lblIntitule.Text.ToLower().Contains("crédit")) || (lblIntitule.Text.ToLower().Contains("credit"))))
                            cbPCNSelect("706202");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("soc")) || (lblIntitule.Text.ToLower().Contains("ste")) || (lblIntitule.Text.ToLower().Contains("sté"))))
                            cbPCNSelect("706203");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("fam")) || (lblIntitule.Text.ToLower().Contains("succ"))))
                            cbPCNSelect("706204");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("transac")))
                            cbPCNSelect("706206");
                        break;
                    default:
                        // Default schema: 7062019 and 7062089 accounts keep their own root before
                        // any keyword test, and the remaining 706208 accounts keep 706208 only
                        // after every keyword test has failed.
                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7062019")))
                            cbPCNSelect("7062019");
                        else if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7062089")))
                            cbPCNSelect("7062089");
                        else
                        {
                            if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("négo")) || (lblIntitule.Text.ToLower().Contains("nego"))))
                                cbPCNSelect("706205");

                            if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("vente")) || (lblIntitule.Text.ToLower().Contains("vte"))))
                                cbPCNSelect("706201");

                            if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("caut")) || (lblIntitule.Text.ToLower().Contains("prêt")) || (lblIntitule.Text.ToLower().Contains("pret")) || (lblIntitule.Text.ToLower().Contains("crédit")) || (lblIntitule.Text.ToLower().Contains("credit"))))
                                cbPCNSelect("706202");

                            if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("soc")) || (lblIntitule.Text.ToLower().Contains("ste")) || (lblIntitule.Text.ToLower().Contains("sté"))))
                                cbPCNSelect("706203");

                            if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("fam")) || (lblIntitule.Text.ToLower().Contains("succ"))))
                                cbPCNSelect("706204");

                            if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("transac")))
                                cbPCNSelect("706206");

                            if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("7062089")))
                                cbPCNSelect("7062089");

                            if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("706208")))
                                cbPCNSelect("706208");
                        }
                        break;
                }
            if (lblNCpt.Text.StartsWith("7064"))
                switch (global.versionSchema)
                {
                    // Fee accounts under 7064 are also keyword-driven. The lib test excludes lease
                    // labels so they reach 706422, and the company test excludes labels containing
                    // autr.
                    case 2015:
                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("patri")))
                            cbPCNSelect("706451");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("lib")) && !((lblIntitule.Text.ToLower().Contains("baux")) || (lblIntitule.Text.ToLower().Contains("bail"))))
                            cbPCNSelect("706410");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("fonds")))
                            cbPCNSelect("706421");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("baux")) || (lblIntitule.Text.ToLower().Contains("bail"))))
                            cbPCNSelect("706422");

                        if ((cbPCN.SelectedIndex == 0) && (((lblIntitule.Text.ToLower().Contains("ass")) || (lblIntitule.Text.ToLower().Contains("coll")))))
                            cbPCNSelect("706460");

                        if ((cbPCN.SelectedIndex == 0) && (!(lblIntitule.Text.ToLower().Contains("autr")) && ((lblIntitule.Text.ToLower().Contains("soc")) || (lblIntitule.Text.ToLower().Contains("ste")) || (lblIntitule.Text.ToLower().Contains("sté")) || (lblIntitule.Text.ToLower().Contains("conseil")) || (lblIntitule.Text.ToLower().Contains("statu")))))
                            cbPCNSelect("706423");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("recette")) || (lblIntitule.Text.ToLower().Contains("encais")) || (lblIntitule.Text.ToLower().Contains("gerance")) || (lblIntitule.Text.ToLower().Contains("gérance")) || (lblIntitule.Text.ToLower().Contains("gest"))))
                            cbPCNSelect("706430");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("expert")))
                            cbPCNSelect("706440");
                        break;
                    default:
                        // The default schema tries the louage and adj keywords first and keeps
                        // accounts already numbered 706410. The fonds test skips negotiation
                        // labels, which the négo rule has already sent to 706405.
                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("louage"))))
                            cbPCNSelect("706407");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("adj"))))
                            cbPCNSelect("706408");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("patri")))
                            cbPCNSelect("706451");

                        if ((cbPCN.SelectedIndex == 0) && (lblNCpt.Text.ToLower().StartsWith("706410")))
                            cbPCNSelect("706410");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("négo")) || (lblIntitule.Text.ToLower().Contains("nego"))))
                            cbPCNSelect("706405");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("transaction"))))
                            cbPCNSelect("706406");

                        if ((cbPCN.SelectedIndex == 0) && (!((lblIntitule.Text.ToLower().Contains("négo")) || (lblIntitule.Text.ToLower().Contains("nego"))) && (lblIntitule.Text.ToLower().Contains("fonds"))))
                            cbPCNSelect("706421");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("baux")) || (lblIntitule.Text.ToLower().Contains("bail"))))
                            cbPCNSelect("706422");

                        if ((cbPCN.SelectedIndex == 0) && (((lblIntitule.Text.ToLower().Contains("ass")) || (lblIntitule.Text.ToLower().Contains("coll")))))
                            cbPCNSelect("706460");

                        if ((cbPCN.SelectedIndex == 0) && (!(lblIntitule.Text.ToLower().Contains("autr")) && ((lblIntitule.Text.ToLower().Contains("soc")) || (lblIntitule.Text.ToLower().Contains("ste")) || (lblIntitule.Text.ToLower().Contains("sté")) || (lblIntitule.Text.ToLower().Contains("conseil")) || (lblIntitule.Text.ToLower().Contains("statu")))))
                            cbPCNSelect("706423");

                        if ((cbPCN.SelectedIndex == 0) && ((lblIntitule.Text.ToLower().Contains("recette")) || (lblIntitule.Text.ToLower().Contains("encais")) || (lblIntitule.Text.ToLower().Contains("gerance")) || (lblIntitule.Text.ToLower().Contains("gérance")) || (lblIntitule.Text.ToLower().Contains("gest"))))
                            cbPCNSelect("706430");

                        if ((cbPCN.SelectedIndex == 0) && (lblIntitule.Text.ToLower().Contains("expert")))
                            cbPCNSelect("706440");
                        break;
                }

            // A line with no movement at all that is still unmatched is checked against the whole
            // list for an entry starting with the account's first six digits. When none exists the
            // last entry is chosen, which here is always 000000 because debit equals credit; when
            // one exists the row stays unselected and the fallback below may still apply.
            bool bFound = false;
            if ((debit == 0) && (credit == 0) && (cbPCN.SelectedIndex == 0))
            {
                for (int i = 0; i < cbPCN.Items.Count; i++)
                {
                    if (cbPCN.Items[i].ToString().StartsWith(lblNCpt.Text.Substring(0, 6)))
                        bFound = true;
                }
                if (!bFound)
                    cbPCN.SelectedIndex = cbPCN.Items.Count - 1;
            }

            // si ça n'a donné aucun résultat et si on en attend un, on sélectionne TOUJOURS n'utilisait pas la compte en 7064 ou 7062
            if ((cbPCN.SelectedIndex == 0))
            {
                // Last resort for rows still unmatched: 7062 accounts go to 706208 and 7064
                // accounts to 706470. The default schema leaves 7062019 and 7062089 accounts out
                // of this fallback.
                switch (global.versionSchema)
                {
                    case 2015:
                        if (lblNCpt.Text.StartsWith("7062"))
                            cbPCNSelect("706208");   // autre émolument proportionnel

                        if (lblNCpt.Text.StartsWith("7064"))
                            cbPCNSelect("706470");   // autre conseil juridique
                        break;
                    default:
                        if (lblNCpt.Text.StartsWith("7062") && !lblNCpt.Text.StartsWith("7062019") && !lblNCpt.Text.StartsWith("7062089"))
                            cbPCNSelect("706208");   // autre émolument proportionnel

                        if (lblNCpt.Text.StartsWith("7064"))
                            cbPCNSelect("706470");   // autre conseil juridique
                        break;
                }
            }

            // Runs the refresh directly, so suffix, colours and sNewNCpt are rebuilt even when
            // nothing above changed the selected index and the combo raised no event. The sender
            // is cbPCN, so the root-change suffix reset applies.
            cbPCN_SelectedIndexChanged(cbPCN, new EventArgs());
        }
        /// <summary>
        /// Parcours les options de la liste jusqu'à ce qu'on en trouve une qui commence 
        /// par le numéro spécifié.
        /// </summary>
        /// <param name="sNCPT">Chaîne de caractères dont les premiers caractères permettent de localiser le compte recherché</param>
        public void cbPCNSelect(string sNCPT)
        {
            // Linear scan in list order where the first match wins, and setting iCpt to Count ends
            // the loop. A prefix that matches nothing leaves the current selection untouched.
            for (int iCpt = 0; iCpt < cbPCN.Items.Count; iCpt++)
            {
                if (cbPCN.Items[iCpt].ToString().StartsWith(sNCPT))
                {
                    cbPCN.SelectedIndex = iCpt;
                    // La recherche est terminée, inutile de lire la suite de toutes façons : on met fin à la boucle prématurément.
                    iCpt = cbPCN.Items.Count;
                }
            }

            //Vu le possible grand nombre de sous-comptes non prévus, on construit un compte destiné à recevoir les effets de la proportionnalité.
            if (sNCPT == "706430")
            {
                // Accounts already under 70643 keep their own last two digits as suffix and lose
                // the combo, so their root cannot be changed; choosing 706430 for any other
                // account keeps the combo enabled.
                if (lblNCpt.Text.ToLower().Contains("70643"))
                {
                    maskedTextBox1.Text = lblNCpt.Text.Substring(6, 2);
                    maskedTextBox1_Leave(null, new EventArgs());
                }
                cbPCN.Enabled = !lblNCpt.Text.ToLower().Contains("70643");
            }
        }

        /// <summary>
        /// Setting either flag redraws the error state through SetError at once, even when the
        /// value does not change.
        /// </summary>
        public bool bDoublon
        {
            get { return _bDoublon; }
            set { _bDoublon = value; SetError(); }
        }
        public bool bInterdit
        {
            get { return _bInterdit; }
            set { _bInterdit = value; SetError(); }
        }

        /// <summary>
        /// The interdit message is built first and takes precedence; the doublon message is used
        /// only when no other text was set. The clashing account's number and label are appended
        /// when sNewNCpt appears in global.data.balance.lstCpt.
        /// </summary>
        public void SetError()
        {
            sTooltip = "";
            if (bInterdit && sTooltip == "")
            {
                string suffixe = "";
                // Setting i to Count stops the search at the first matching balance line.
                for (int i = 0; i < global.data.balance.lstCpt.Count; i++)
                {
                    if (global.data.balance.lstCpt[i].numero == sNewNCpt)
                    {
                        suffixe = " (" + global.data.balance.lstCpt[i].numero + " " + global.data.balance.lstCpt[i].libelle + ")";
                        i = global.data.balance.lstCpt.Count;
                    }
                }
                sTooltip = "Ce numéro est interdit car il correspond à un numéro utilisé actuellement dans le plan comptable de l'office" + suffixe + ".\r\nRemplacez les deux derniers chiffres du numéro, de façon à fournir un numéro inutilisé.";
            }
            if (bDoublon && sTooltip == "")
                sTooltip = "Ce numéro est en doublon.";
            // Red marks an error; otherwise the colour saved by the last selection change returns,
            // and the suffix box copies whichever applies.
            if (sTooltip != "")
            {
                label1.ForeColor = Color.Red;
            }
            else
            {
                label1.ForeColor = currentColor;
            }
            maskedTextBox1.ForeColor = label1.ForeColor;
            // Error visibility is read back from the colour, so red is used in this row only for
            // errors.
            bool visible = (label1.ForeColor == Color.Red);
            lblError.Visible = visible;
            // A confirmation cannot outlive a disabled box: if it was ticked it is cleared, which
            // through chkUserConfirme_CheckedChanged unlocks the combo and suffix. 706430 rows are
            // exempt because they are confirmed and locked at construction.
            if (!chkUserConfirme.Enabled && !NCptNonModifiable())
                chkUserConfirme.Checked = false;
            // Ticking is allowed only with no error, a real selection, and a number that may still
            // be changed.
            chkUserConfirme.Enabled = !visible && !NCptNonModifiable() && cbPCN.SelectedIndex != 0;
        }

        /// <summary>
        /// Rows whose original number starts with 706430 are treated as fixed everywhere in the
        /// control.
        /// </summary>
        private bool NCptNonModifiable()
        {
            return lblNCpt.Text.StartsWith("706430");
        }

        // Retaille les zones de saisie en fonction de la taille de leur contenu
        private void label1_TextChanged(object sender, EventArgs e)
        {
            // The box overlaps the label by 4 pixels and is raised above it, so root and suffix
            // read as one number whatever the root's length.
            maskedTextBox1.Left = label1.Left + label1.Width - 4;
            maskedTextBox1.BringToFront();
        }

        /// <summary>
        /// Réinitialise le nouveau radical et le dernier numéro en fonction du choix de l'utilisateur
        /// </summary>
        private void cbPCN_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The autoselect button is offered only while the placeholder is selected.
            btnAutoSelect.Visible = cbPCN.SelectedIndex == 0;
            CptPCN Item = (CptPCN)cbPCN.Items[cbPCN.SelectedIndex];
            // The placeholder and the closing entry carry no new number, so the suffix box is
            // cleared and disabled and sNewNCpt becomes empty.
            if (Item.sNCPT == "??????" || Item.sNCPT == "000000")
            {
                maskedTextBox1.Text = "";
                maskedTextBox1.Enabled = false;
                maskedTextBox1.BackColor = panel1.BackColor;
                label1.Text = "";
                label1.ForeColor = panel1.ForeColor;
                maskedTextBox1.ForeColor = label1.ForeColor;
                label1.Font = new Font(Font, FontStyle.Regular);
                sNewNCpt = "";
            }
            else
            {
                label1.Text = Item.sNCPT;

                // Only a root change, from the combo or AutoSelect, resets the suffix.
                // maskedTextBox1_Leave passes the suffix box as sender, so digits the user typed
                // survive.
                if (sender != maskedTextBox1)
                {
                    // Réinitialise le dernier numéro de compte... Uniquement si l'utilisateur vient de changer de radical.
                    int iLongueurSuffixe = 2;
                    // A seven-character root leaves room for a single suffix digit.
                    if (label1.Text.Length == 7)
                    {
                        iLongueurSuffixe = 1; // Exemple : 7096211
                    }
                    // The count subscribers run while the suffix still holds the account's own
                    // trailing digits.
                    maskedTextBox1.Text = lblNCpt.Text.Substring(lblNCpt.Text.Length - iLongueurSuffixe, iLongueurSuffixe);
                    int numberOfSiblings = 0;
                    fireCountRacineEvent(this, ref numberOfSiblings);
                    // An account already under this root keeps its own digits: 70620150 mapped to
                    // 706201 reads positions 6 and 7 and keeps 50. Any other account starts at 00.
                    if (lblNCpt.Text.StartsWith(Item.sNCPT))
                    {
                        maskedTextBox1.Text = lblNCpt.Text.Substring(8 - iLongueurSuffixe, iLongueurSuffixe);
                    }
                    else
                        maskedTextBox1.Text = "00";
                    // Seven-character roots always restart at 0, overriding the digit just copied.
                    if (iLongueurSuffixe == 1) maskedTextBox1.Text = "0"; // la fusée à 3 vitesses ne s'est pas occupée des problèmes dûs aux changements d'état...
                    maskedTextBox1.MaxLength = iLongueurSuffixe;

                    // A root shared with other rows, or 706470 in any case, triggers renumbering
                    // when this account did not already belong to it. The row itself then starts
                    // at 10, or at 1 for a one-digit suffix.
                    if ((numberOfSiblings > 0 || label1.Text == "706470") && !lblNCpt.Text.StartsWith(Item.sNCPT))
                    {
                        // Si utilisation d'un n° déjà utilisé, on recalcule la solution
                        // Si plusieurs comptes sont rassemblés (par l'utilisateur) sur ce même poste, alors on notera la différence entre les valeurs détaillées.
                        fireRenumRacineEvent(this);
                        if (iLongueurSuffixe == 2) maskedTextBox1.Text = "10"; else maskedTextBox1.Text = "1";
                    }

                    // cas particulier : les déclarations 7061111 et 706211 sont obligatoires, et il n'est pas prévu de les utiliser.
                    if (lblNCpt.Text == "70611000" || lblNCpt.Text == "70612000")
                        maskedTextBox1.Text = "00";
                }
                // A real root is shown in bold with an editable suffix.
                label1.Font = new Font(label1.Font, FontStyle.Bold);
                maskedTextBox1.Font = new Font(label1.Font, FontStyle.Bold);
                maskedTextBox1.Enabled = true;
                // Navy means the new number equals the original, e.g. 706201 plus 50 for account
                // 70620150; orange means the account is being renumbered.
                if (label1.Text + maskedTextBox1.Text == lblNCpt.Text)
                {
                    label1.ForeColor = Color.Navy;
                }
                else
                {
                    label1.ForeColor = Color.Orange;
                }
                maskedTextBox1.ForeColor = label1.ForeColor;
                label1_TextChanged(label1, new EventArgs());
                maskedTextBox1.BringToFront();
            }
            // Saved so SetError can restore this colour after an error clears.
            currentColor = label1.ForeColor;
            sNewNCpt = label1.Text + maskedTextBox1.Text;
            // Visible stays false while this control or any parent is hidden, so rows not yet on
            // screen raise no validation here.
            if (maskedTextBox1.Visible)
                fireNCptValidateEvent(this);
            // Interdiction d'utilisation de comptes qui seront utilisée par la balance scénario.
            // Boucle
            int pas = 10;
            // While the number clashes, the suffix is raised by pas (10, or 1 for seven-character
            // roots) and the event is raised again so the flags can be re-evaluated. Suffix 90
            // plus 10 gives 100, so pas becomes 11 and the suffix restarts at 11, then 22, 33 and
            // so on. The loop ends only once bDoublon and bInterdit are both false, which nothing
            // inside it sets, and suffix edits enter it only when bSuspendTest1 is true.
            if (label1.Text.Length == 7) pas = 1; // 709621      =real=     709622
                                                  // En effet "+10" fonctionne pour 706422 =real= 706421 mais pas avec 709622 = 709632
            while ((bDoublon || bInterdit) && cbPCN.SelectedIndex > 0 && (sender != maskedTextBox1 || bSuspendTest1))
            {
                int suffix = 0;
                try
                {
                    // A blank or partial suffix fails to parse and counts as 0, so the first try
                    // becomes pas itself.
                    suffix = Convert.ToInt32(maskedTextBox1.Text);
                }
                catch { };
                suffix = suffix + pas;
                if (suffix > 99)
                {
                    pas++; // Passer à +11 ou +2 pour éviter le bug du "+10".
                    suffix = pas; // Recommencer à partir du début
                    // Pour le dernier compte (seul celui-là peut être en 709622, les autres 
                    // sont en 709601, 709602 et 709603), c'est terminé (pour quelle raison déjà, peu importe, ça ne viendra pas à l'esprit d'un utilisateur, mais ne modifiez pas ce code bricolé car il a fallu batailler pour que cela soit opérationnel).
                }
                // Values under 10 are written with a single digit, e.g. 1 for a seven-character
                // root.
                maskedTextBox1.Text = suffix.ToString();
                sNewNCpt = label1.Text + maskedTextBox1.Text;
                // Choix d'anticiper sur la réalisation des tests
                fireNCptValidateEvent(this);
            }
        }

        private void label1_Click(object sender, EventArgs e)
        {
            // Clicking the root label sends the caret to the suffix, the only editable part of the
            // number.
            maskedTextBox1.Focus();
        }

        private void label1_DoubleClick(object sender, EventArgs e)
        {
            // Double-clicking selects the whole suffix so typing replaces it.
            maskedTextBox1.SelectAll();
            maskedTextBox1.Focus();
        }

        /// <summary>
        /// Mise à jour du numéro de compte lorsque le dernier chiffre est modifié
        /// </summary>
        public void maskedTextBox1_Leave(object sender, EventArgs e)
        {
            // Reruns the selection handler with the suffix box as sender, so the root-change reset
            // is skipped and the typed suffix is kept, then raises validation once more for the
            // final number. The sender argument is ignored, which lets the constructor and
            // cbPCNSelect call this with null.
            if (maskedTextBox1 != null && maskedTextBox1.Visible)
            {
                cbPCN_SelectedIndexChanged(maskedTextBox1, new EventArgs());
                fireNCptValidateEvent(this);
            }
        }

        /// <summary>
        /// Public entry point for the owner to request a fresh validation of this row's current
        /// number.
        /// </summary>
        public void NCPTValidate()
        {
            fireNCptValidateEvent(this);
        }

        #region SetFocusNext
        //This function will set the focus on the next visible control that is available, useful for instances where user presses shift+tab 
        //or "tab" and the control can't receive focus.
        //
        //Parameters:  whichControl - this is the sender, or the current control we are looking at.
        //             Previous     - true to set the tab order using ShiftKey property.

        private void maskedTextBox1_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Return and Tab are consumed so the box does not insert them, and focus moves
            // forward, or backward when Shift is held.
            if ((e.KeyChar == (char)Keys.Return) || (e.KeyChar == (char)Keys.Tab))
            {
                e.Handled = true;
                SetFocusNext((Control)sender, (ModifierKeys & Keys.Shift) == Keys.Shift);
            }
        }

        private void SetFocusNext(Control whichControl, bool bPrevious)
        {
            // From the suffix box, focus leaves the row. From the combo, moving forward enters the
            // suffix box when it is enabled, and moving backward always leaves the row.
            if (whichControl == maskedTextBox1)
                FindForm().SelectNextControl(whichControl, !bPrevious, true, true, true);
            else
            {
                if (bPrevious)
                    FindForm().SelectNextControl(whichControl, !bPrevious, true, true, true);
                else
                {
                    if (maskedTextBox1.Enabled)
                        maskedTextBox1.Select();
                    else
                        FindForm().SelectNextControl(whichControl, !bPrevious, true, true, true);
                }
            }
            // Whatever SelectNextControl activated is explicitly selected and focused; with no
            // active control the row itself takes focus.
            Control nextControl = FindForm().ActiveControl;

            if (nextControl != null)
            {
                nextControl.Select();
                nextControl.Focus();
            }
            else
                Focus();
        }
        #endregion

        private void ucCptCompta_BackColorChanged(object sender, EventArgs e)
        {
            // The inner panel, combo and suffix box follow the row's colour so a highlighted row
            // looks uniform.
            panel1.BackColor = this.BackColor;
            cbPCN.BackColor = this.BackColor;
            maskedTextBox1.BackColor = this.BackColor;
        }

        private void lblError_MouseHover(object sender, EventArgs e)
        {
            // lblTooltip is moved onto the form so it can draw outside this row. It is placed just
            // above the error icon with its right edge at 925 scaled units, and it is not
            // repositioned while already showing.
            if (!lblTooltip.Visible)
            {
                lblTooltip.Text = sTooltip;
                Point p = lblError.PointToScreen(lblError.Location);
                lblTooltip.Parent = ((System.Windows.Forms.Form)FindForm());
                p = FindForm().PointToClient(p);
                p.X = p.X;
                lblTooltip.Location = new Point(Convert.ToInt32(global.convertToDisplaySize(this, 925)) - lblTooltip.Width, p.Y - lblTooltip.Height - Convert.ToInt32(global.convertToDisplaySize(this, 3)));
                lblTooltip.Show();
                lblTooltip.BringToFront();
            }
        }

        private void lblError_MouseLeave(object sender, EventArgs e)
        {
            // Leaving the icon hides the message again.
            lblTooltip.Hide();
        }

        private void lblError_Click(object sender, EventArgs e)
        {
            // Clicking or double-clicking the error icon sends the user to the suffix, the part
            // the messages ask to change.
            maskedTextBox1.Focus();
            lblTooltip.Hide();
        }

        public void btnAutoSelect_Click(object sender, EventArgs e)
        {
            // After autoselection the suffix is selected and focused so a typed value replaces it.
            AutoSelect();
            label1_DoubleClick(sender, e);
        }

        private void cbPCN_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Typing * in the combo runs autoselection. Every key is then passed to the suffix
            // handler, so Return and Tab move focus from the combo too.
            if (e.KeyChar.ToString() == "*")
                btnAutoSelect.PerformClick();
            maskedTextBox1_KeyPress(sender, e);
        }

        private void maskedTextBox1_TextChanged(object sender, EventArgs e)
        {
            // Any suffix change, typed or set in code, withdraws the confirmation, so code that
            // confirms a row must set the suffix first.
            chkUserConfirme.Checked = false;
        }

        private void chkUserConfirme_MouseHover(object sender, EventArgs e)
        {
            // Shows the checkbox's ToolTip text through lblTooltip, because toolTip1_Popup cancels
            // every native balloon. The label ends up in the checkbox's parent, to the left of the
            // box.
            lblTooltip.Text = this.toolTip1.GetToolTip(this.chkUserConfirme);
            Point p = chkUserConfirme.PointToScreen(chkUserConfirme.Location);
            lblTooltip.Parent = ((System.Windows.Forms.Form)Parent.FindForm());
            p = chkUserConfirme.PointToClient(p);
            p.X = p.X;
            lblTooltip.Location = new Point(chkUserConfirme.Left - lblTooltip.Width - Convert.ToInt32(global.convertToDisplaySize(this, 90)), chkUserConfirme.Top - Convert.ToInt32(global.convertToDisplaySize(this, 12)));
            lblTooltip.Parent = chkUserConfirme.Parent;
            lblTooltip.Show();
            lblTooltip.BringToFront();
        }

        // le popup d'erreur lié a une régression de VS Express 2010.
        private void toolTip1_Popup(object sender, PopupEventArgs e)
        {
            // Every balloon of toolTip1 is cancelled, so it only stores texts and the button's tip
            // never appears on its own.
            e.Cancel = true;
        }

        private void chkUserConfirme_MouseLeave(object sender, EventArgs e)
        {
            // Leaving the checkbox hides the shared tooltip label.
            lblTooltip.Visible = false;
        }

        private void lblError_VisibleChanged(object sender, EventArgs e)
        {
            // Keeps the icon above neighbouring controls whenever it appears.
            lblError.BringToFront();
        }

        private void chkUserConfirme_CheckedChanged(object sender, EventArgs e)
        {
            // Ticking locks both the root and the suffix, and unticking unlocks them.
            maskedTextBox1.Enabled = !chkUserConfirme.Checked;
            cbPCN.Enabled = maskedTextBox1.Enabled;
            lblSuffixe.AutoSize = true;
            // While the row is locked, lblSuffixe covers the root label and shows the whole number
            // as plain text, in the suffix box's font and the current colour.
            lblSuffixe.Text = label1.Text + maskedTextBox1.Text;
            lblSuffixe.Width = maskedTextBox1.Width;
            lblSuffixe.Location = new Point(label1.Location.X, label1.Location.Y);
            lblSuffixe.BringToFront();
            lblSuffixe.ForeColor = label1.ForeColor;
            lblSuffixe.Visible = !cbPCN.Enabled;
            lblSuffixe.Font = new Font(maskedTextBox1.Font, maskedTextBox1.Font.Style);
        }

      
    }
}
