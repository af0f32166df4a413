/*
 * Page of volet 3 (schemas V2 and 2015): investments of the year (cadre E), proportional
 * emoluments (cadre F), negotiation and transaction emoluments (cadre G), fees of the liberalised
 * sector (cadre H, articles 13 and 4) and taxes collected for the Treasury (cadre I). Amounts taken
 * from the accounts hold their formula in codeChamp (NUM + account root of the notarial chart, as
 * ucCptCompta renumbers the ledger); cadres E and I and the breakdown of cadre G are typed in. The
 * negotiation total comes from its account and the checks compare the breakdown with it. Other
 * totals are formulas over the lines.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Lays out a white sheet of 31 amount fields with their captions inside a gray, scrollable
    /// host, with a read-only header strip at the top. Each field is given its key and formula
    /// (codeChamp), its XML name and its caption as designer properties. Fields the user fills in
    /// are enabled and white, while the account-fed lines and the totals are disabled and shaded,
    /// so they cannot be typed into. The constructor builds everything through InitializeComponent,
    /// and the SizeChanged handler then keeps the sheet centered as the host is resized.
    /// </summary>
    public class ucPageTrois : ucPage
    {
        /// <summary>
        /// Stays null, because InitializeComponent creates nothing that registers here; Dispose
        /// tests it before releasing it.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
        /// <summary>
        /// Public, unlike every other control here, so other classes can reach the white sheet
        /// itself.
        /// </summary>
        public System.Windows.Forms.Panel panel1;
        private ucHeaderFields ucHeaderFields1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private ucChamp ucChamp1;
        private System.Windows.Forms.Label label4;
        private ucChamp ucChamp2;
        private System.Windows.Forms.Label label5;
        private ucChamp ucChamp3;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label7;
        private ucChamp ucChamp4;
        private System.Windows.Forms.Label label8;
        private ucChamp ucChamp5;
        private System.Windows.Forms.Label label9;
        private ucChamp ucChamp6;
        private System.Windows.Forms.Label label10;
        private ucChamp ucChamp7;
        private System.Windows.Forms.Label label11;
        private ucChamp ucChamp8;
        private System.Windows.Forms.Label label12;
        private ucChamp ucChamp9;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label14;
        private ucChamp ucChamp10;
        private System.Windows.Forms.Label label15;
        private ucChamp ucChamp11;
        private System.Windows.Forms.Label label16;
        private ucChamp ucChamp12;
        private System.Windows.Forms.Label label17;
        private ucChamp ucChamp13;
        private System.Windows.Forms.Label label18;
        private ucChamp ucChamp14;
        private System.Windows.Forms.Label label19;
        private System.Windows.Forms.Label label20;
        private ucChamp ucChamp15;
        private System.Windows.Forms.Label label21;
        private ucChamp ucChamp16;
        private System.Windows.Forms.Label label22;
        private ucChamp ucChamp17;
        private System.Windows.Forms.Label label23;
        private ucChamp ucChamp18;
        private System.Windows.Forms.Label label24;
        private ucChamp ucChamp19;
        private System.Windows.Forms.Label label25;
        private ucChamp ucChamp20;
        private System.Windows.Forms.Label label26;
        private ucChamp ucChamp21;
        private System.Windows.Forms.Label label27;
        private ucChamp ucChamp22;
        private System.Windows.Forms.Label label28;
        private ucChamp ucChamp23;
        private System.Windows.Forms.Label label29;
        private ucChamp ucChamp24;
        private System.Windows.Forms.Label label30;
        private ucChamp ucChamp25;
        private System.Windows.Forms.Label label31;
        private ucChamp ucChamp26;
        private System.Windows.Forms.Label label32;
        private System.Windows.Forms.Label label33;
        private ucChamp ucChamp27;
        private System.Windows.Forms.Label label34;
        private ucChamp ucChamp28;
        private System.Windows.Forms.Label label35;
        private ucChamp ucChamp29;
        private System.Windows.Forms.Label label36;
        private ucChamp ucChamp30;
        private System.Windows.Forms.Label label37;
        private ucChamp ucChamp31;

        public ucPageTrois()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            // The components container is released only when disposing is true, which is the
            // explicit Dispose call; the finalizer path skips it.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void ucPageTrois_SizeChanged(object sender, EventArgs e)
        {
            // Centers the 966-pixel sheet, shifted 10 pixels left: a host 1200 wide gives (1200 -
            // 966) / 2 - 10 = 107. When the host is no wider than the sheet, the sheet stays at
            // the left edge and AutoScroll supplies the scrollbars.
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// Layout is suspended on both panels and on the page until every control is added and
        /// placed. Fields take tab stops 1 to 31 in reading order, and the header takes 0. The
        /// SizeChanged handler is attached only at the end of this method, so centering begins
        /// after construction. Totals name the keys of the lines above them: TOT_V3H adds V3H01 to
        /// V3H09, which are the same lines that the two subtotals cover between them.
        /// </summary>
        private void InitializeComponent()
        {
            this.panel2 = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label1 = new System.Windows.Forms.Label();
            this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.label4 = new System.Windows.Forms.Label();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.label5 = new System.Windows.Forms.Label();
            this.ucChamp3 = new TALDERA.ucChamp();
            this.label6 = new System.Windows.Forms.Label();
            this.label7 = new System.Windows.Forms.Label();
            this.ucChamp4 = new TALDERA.ucChamp();
            this.label8 = new System.Windows.Forms.Label();
            this.ucChamp5 = new TALDERA.ucChamp();
            this.label9 = new System.Windows.Forms.Label();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.label10 = new System.Windows.Forms.Label();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.label11 = new System.Windows.Forms.Label();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.label12 = new System.Windows.Forms.Label();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.label13 = new System.Windows.Forms.Label();
            this.label14 = new System.Windows.Forms.Label();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.label15 = new System.Windows.Forms.Label();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.label16 = new System.Windows.Forms.Label();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.label17 = new System.Windows.Forms.Label();
            this.ucChamp13 = new TALDERA.ucChamp();
            this.label18 = new System.Windows.Forms.Label();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.label19 = new System.Windows.Forms.Label();
            this.label20 = new System.Windows.Forms.Label();
            this.ucChamp15 = new TALDERA.ucChamp();
            this.label21 = new System.Windows.Forms.Label();
            this.ucChamp16 = new TALDERA.ucChamp();
            this.label22 = new System.Windows.Forms.Label();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.label23 = new System.Windows.Forms.Label();
            this.ucChamp18 = new TALDERA.ucChamp();
            this.label24 = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.label25 = new System.Windows.Forms.Label();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.label26 = new System.Windows.Forms.Label();
            this.ucChamp21 = new TALDERA.ucChamp();
            this.label27 = new System.Windows.Forms.Label();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.label28 = new System.Windows.Forms.Label();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.label29 = new System.Windows.Forms.Label();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.label30 = new System.Windows.Forms.Label();
            this.ucChamp25 = new TALDERA.ucChamp();
            this.label31 = new System.Windows.Forms.Label();
            this.ucChamp26 = new TALDERA.ucChamp();
            this.label32 = new System.Windows.Forms.Label();
            this.label33 = new System.Windows.Forms.Label();
            this.ucChamp27 = new TALDERA.ucChamp();
            this.label34 = new System.Windows.Forms.Label();
            this.ucChamp28 = new TALDERA.ucChamp();
            this.label35 = new System.Windows.Forms.Label();
            this.ucChamp29 = new TALDERA.ucChamp();
            this.label36 = new System.Windows.Forms.Label();
            this.ucChamp30 = new TALDERA.ucChamp();
            this.label37 = new System.Windows.Forms.Label();
            this.ucChamp31 = new TALDERA.ucChamp();
            this.panel2.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.panel1);
            this.panel2.Location = new System.Drawing.Point(0, 20);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(966, 1388);
            this.panel2.TabIndex = 1;
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.label1);
            this.panel1.Controls.Add(this.label2);
            this.panel1.Controls.Add(this.label3);
            this.panel1.Controls.Add(this.ucChamp1);
            this.panel1.Controls.Add(this.label4);
            this.panel1.Controls.Add(this.ucChamp2);
            this.panel1.Controls.Add(this.label5);
            this.panel1.Controls.Add(this.ucChamp3);
            this.panel1.Controls.Add(this.label6);
            this.panel1.Controls.Add(this.label7);
            this.panel1.Controls.Add(this.ucChamp4);
            this.panel1.Controls.Add(this.label8);
            this.panel1.Controls.Add(this.ucChamp5);
            this.panel1.Controls.Add(this.label9);
            this.panel1.Controls.Add(this.ucChamp6);
            this.panel1.Controls.Add(this.label10);
            this.panel1.Controls.Add(this.ucChamp7);
            this.panel1.Controls.Add(this.label11);
            this.panel1.Controls.Add(this.ucChamp8);
            this.panel1.Controls.Add(this.label12);
            this.panel1.Controls.Add(this.ucChamp9);
            this.panel1.Controls.Add(this.label13);
            this.panel1.Controls.Add(this.label14);
            this.panel1.Controls.Add(this.ucChamp10);
            this.panel1.Controls.Add(this.label15);
            this.panel1.Controls.Add(this.ucChamp11);
            this.panel1.Controls.Add(this.label16);
            this.panel1.Controls.Add(this.ucChamp12);
            this.panel1.Controls.Add(this.label17);
            this.panel1.Controls.Add(this.ucChamp13);
            this.panel1.Controls.Add(this.label18);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.label19);
            this.panel1.Controls.Add(this.label20);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.label21);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.ucChamp17);
            this.panel1.Controls.Add(this.label23);
            this.panel1.Controls.Add(this.ucChamp18);
            this.panel1.Controls.Add(this.label24);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.label25);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.label26);
            this.panel1.Controls.Add(this.ucChamp21);
            this.panel1.Controls.Add(this.label27);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.label28);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.label29);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.label30);
            this.panel1.Controls.Add(this.ucChamp25);
            this.panel1.Controls.Add(this.label31);
            this.panel1.Controls.Add(this.ucChamp26);
            this.panel1.Controls.Add(this.label32);
            this.panel1.Controls.Add(this.label33);
            this.panel1.Controls.Add(this.ucChamp27);
            this.panel1.Controls.Add(this.label34);
            this.panel1.Controls.Add(this.ucChamp28);
            this.panel1.Controls.Add(this.label35);
            this.panel1.Controls.Add(this.ucChamp29);
            this.panel1.Controls.Add(this.label36);
            this.panel1.Controls.Add(this.ucChamp30);
            this.panel1.Controls.Add(this.label37);
            this.panel1.Controls.Add(this.ucChamp31);
            this.panel1.Controls.Add(this.ucHeaderFields1);
            this.panel1.ForeColor = System.Drawing.Color.Black;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(966, 1368);
            this.panel1.TabIndex = 0;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = System.Drawing.Color.Navy;
            this.label1.Location = new System.Drawing.Point(52, 120);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(600, 19);
            this.label1.TabIndex = 100;
            this.label1.Text = "Volet 3 - Activité de l\'office";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(52, 226);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(860, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Cadre E - Investissements de l\'exercice";
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(70, 252);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(700, 16);
            this.label3.TabIndex = 103;
            this.label3.Text = "Locaux, installations et agencements";
            // 
            // ucChamp1
            // 
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.codeChamp = "E01=";
            this.ucChamp1.codeChampXML = "locauxinstallationsetagencements";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Locaux, installations et agencements";
            this.ucChamp1.Location = new System.Drawing.Point(787, 248);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.Size = new System.Drawing.Size(130, 23);
            this.ucChamp1.TabIndex = 1;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label4
            // 
            this.label4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.Location = new System.Drawing.Point(70, 280);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(700, 16);
            this.label4.TabIndex = 104;
            this.label4.Text = "Mobilier, matériel et matériel roulant";
            // 
            // ucChamp2
            // 
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.codeChamp = "E02=";
            this.ucChamp2.codeChampXML = "mobiliermaterieletmaterielroulant";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.libLORROZA = "Mobilier, matériel et matériel roulant";
            this.ucChamp2.Location = new System.Drawing.Point(787, 276);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.Size = new System.Drawing.Size(130, 23);
            this.ucChamp2.TabIndex = 2;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label5
            // 
            this.label5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(70, 308);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(700, 16);
            this.label5.TabIndex = 105;
            this.label5.Text = "Total cadre E";
            // 
            // ucChamp3
            // 
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.codeChamp = "TOT_E=E01+E02";
            this.ucChamp3.codeChampXML = "cadree.total";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp3.Enabled = false;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.libLORROZA = "Total cadre E";
            this.ucChamp3.Location = new System.Drawing.Point(787, 304);
            this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.Size = new System.Drawing.Size(130, 23);
            this.ucChamp3.TabIndex = 3;
            this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label6
            // 
            this.label6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.Location = new System.Drawing.Point(52, 338);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(860, 16);
            this.label6.TabIndex = 106;
            this.label6.Text = "Cadre F - Emoluments proportionnels";
            // 
            // label7
            // 
            this.label7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.Location = new System.Drawing.Point(70, 364);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(700, 16);
            this.label7.TabIndex = 107;
            this.label7.Text = "Emoluments de ventes";
            // 
            // ucChamp4
            // 
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.codeChamp = "V3F01=NUM706201";
            this.ucChamp4.codeChampXML = "emolumentsvente";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp4.Enabled = false;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.libLORROZA = "Emoluments de ventes";
            this.ucChamp4.Location = new System.Drawing.Point(787, 360);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.Size = new System.Drawing.Size(130, 23);
            this.ucChamp4.TabIndex = 4;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label8
            // 
            this.label8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.Location = new System.Drawing.Point(70, 392);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(700, 16);
            this.label8.TabIndex = 108;
            this.label8.Text = "Emoluments de crédit";
            // 
            // ucChamp5
            // 
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.codeChamp = "V3F02=NUM706202";
            this.ucChamp5.codeChampXML = "emolumentscredit";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp5.Enabled = false;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.libLORROZA = "Emoluments de crédit";
            this.ucChamp5.Location = new System.Drawing.Point(787, 388);
            this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.Size = new System.Drawing.Size(130, 23);
            this.ucChamp5.TabIndex = 5;
            this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label9
            // 
            this.label9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.Location = new System.Drawing.Point(70, 420);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(700, 16);
            this.label9.TabIndex = 109;
            this.label9.Text = "Emoluments d\'actes familiaux et de successions";
            // 
            // ucChamp6
            // 
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.codeChamp = "V3F03=NUM706204";
            this.ucChamp6.codeChampXML = "emolumentsdactesfamiliauxetsuccession";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Enabled = false;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.libLORROZA = "Emoluments d\'actes familiaux et de successions";
            this.ucChamp6.Location = new System.Drawing.Point(787, 416);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.Size = new System.Drawing.Size(130, 23);
            this.ucChamp6.TabIndex = 6;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label10
            // 
            this.label10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.Location = new System.Drawing.Point(70, 448);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(700, 16);
            this.label10.TabIndex = 110;
            this.label10.Text = "Emoluments de sociétés soumises à publicité foncière";
            // 
            // ucChamp7
            // 
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.codeChamp = "V3F04=NUM706203";
            this.ucChamp7.codeChampXML = "emolumentssocietessoumisesapublicitefonciere";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp7.Enabled = false;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.libLORROZA = "Emoluments de sociétés soumises à publicité foncière";
            this.ucChamp7.Location = new System.Drawing.Point(787, 444);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.Size = new System.Drawing.Size(130, 23);
            this.ucChamp7.TabIndex = 7;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label11
            // 
            this.label11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.Location = new System.Drawing.Point(70, 476);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(700, 16);
            this.label11.TabIndex = 111;
            this.label11.Text = "Emoluments proportionnels divers";
            // 
            // ucChamp8
            // 
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.codeChamp = "V3F05=NUM706208";
            this.ucChamp8.codeChampXML = "emolumentsproportionnelsdivers";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Enabled = false;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.libLORROZA = "Emoluments proportionnels divers";
            this.ucChamp8.Location = new System.Drawing.Point(787, 472);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.Size = new System.Drawing.Size(130, 23);
            this.ucChamp8.TabIndex = 8;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label12
            // 
            this.label12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label12.Location = new System.Drawing.Point(70, 504);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(700, 16);
            this.label12.TabIndex = 112;
            this.label12.Text = "Total cadre F";
            // 
            // ucChamp9
            // 
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.codeChamp = "TOT_V3F=V3F01+V3F02+V3F03+V3F04+V3F05";
            this.ucChamp9.codeChampXML = "cadref.total";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp9.Enabled = false;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.libLORROZA = "Total cadre F";
            this.ucChamp9.Location = new System.Drawing.Point(787, 500);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.Size = new System.Drawing.Size(130, 23);
            this.ucChamp9.TabIndex = 9;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label13
            // 
            this.label13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label13.Location = new System.Drawing.Point(52, 534);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(860, 16);
            this.label13.TabIndex = 113;
            this.label13.Text = "Cadre G - Emoluments de négociation et de transaction";
            // 
            // label14
            // 
            this.label14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label14.Location = new System.Drawing.Point(70, 560);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(700, 16);
            this.label14.TabIndex = 114;
            this.label14.Text = "Emoluments de négociation d\'immeubles";
            // 
            // ucChamp10
            // 
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.White;
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.codeChamp = "V3G01";
            this.ucChamp10.codeChampXML = "emolumentsnegociationdimmeubles";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.libLORROZA = "Emoluments de négociation d\'immeubles";
            this.ucChamp10.Location = new System.Drawing.Point(787, 556);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.Size = new System.Drawing.Size(130, 23);
            this.ucChamp10.TabIndex = 10;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label15
            // 
            this.label15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label15.Location = new System.Drawing.Point(70, 588);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(700, 16);
            this.label15.TabIndex = 115;
            this.label15.Text = "Emoluments de négociation de baux";
            // 
            // ucChamp11
            // 
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.White;
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.codeChamp = "V3G02";
            this.ucChamp11.codeChampXML = "emolumentsnegociationbaux";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.libLORROZA = "Emoluments de négociation de baux";
            this.ucChamp11.Location = new System.Drawing.Point(787, 584);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.Size = new System.Drawing.Size(130, 23);
            this.ucChamp11.TabIndex = 11;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label16
            // 
            this.label16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label16.Location = new System.Drawing.Point(70, 616);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(700, 16);
            this.label16.TabIndex = 116;
            this.label16.Text = "Autres émoluments de négociation";
            // 
            // ucChamp12
            // 
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.White;
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.codeChamp = "V3G03";
            this.ucChamp12.codeChampXML = "autresémolumentsnégociation";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.libLORROZA = "Autres émoluments de négociation";
            this.ucChamp12.Location = new System.Drawing.Point(787, 612);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.Size = new System.Drawing.Size(130, 23);
            this.ucChamp12.TabIndex = 12;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label17
            // 
            this.label17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label17.Location = new System.Drawing.Point(70, 644);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(700, 16);
            this.label17.TabIndex = 117;
            this.label17.Text = "Total des émoluments de négociation";
            // 
            // ucChamp13
            // 
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.codeChamp = "V3G04=NUM706205";
            this.ucChamp13.codeChampXML = "totalemolumentsnegociation";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp13.Enabled = false;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.libLORROZA = "Total des émoluments de négociation";
            this.ucChamp13.Location = new System.Drawing.Point(787, 640);
            this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.Size = new System.Drawing.Size(130, 23);
            this.ucChamp13.TabIndex = 13;
            this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label18
            // 
            this.label18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label18.Location = new System.Drawing.Point(70, 672);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(700, 16);
            this.label18.TabIndex = 118;
            this.label18.Text = "Emoluments de transaction";
            // 
            // ucChamp14
            // 
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.codeChamp = "V3G05=NUM706206";
            this.ucChamp14.codeChampXML = "emolumentstransaction";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp14.Enabled = false;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.libLORROZA = "Emoluments de transaction";
            this.ucChamp14.Location = new System.Drawing.Point(787, 668);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.Size = new System.Drawing.Size(130, 23);
            this.ucChamp14.TabIndex = 14;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label19
            // 
            this.label19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label19.Location = new System.Drawing.Point(52, 702);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(860, 16);
            this.label19.TabIndex = 119;
            this.label19.Text = "Cadre H - Honoraires";
            // 
            // label20
            // 
            this.label20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.Location = new System.Drawing.Point(70, 728);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(700, 16);
            this.label20.TabIndex = 120;
            this.label20.Text = "Article 13 - Négociation secteur libéralisé";
            // 
            // ucChamp15
            // 
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.codeChamp = "V3H01=NUM706410";
            this.ucChamp15.codeChampXML = "negociationsecteurliberalise";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp15.Enabled = false;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.libLORROZA = "Article 13 - Négociation secteur libéralisé";
            this.ucChamp15.Location = new System.Drawing.Point(787, 724);
            this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.Size = new System.Drawing.Size(130, 23);
            this.ucChamp15.TabIndex = 15;
            this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label21
            // 
            this.label21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label21.Location = new System.Drawing.Point(70, 756);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(700, 16);
            this.label21.TabIndex = 121;
            this.label21.Text = "Article 13 - Ventes de fonds de commerce";
            // 
            // ucChamp16
            // 
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.codeChamp = "V3H02=NUM706421";
            this.ucChamp16.codeChampXML = "ventefondcommerce";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp16.Enabled = false;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.libLORROZA = "Article 13 - Ventes de fonds de commerce";
            this.ucChamp16.Location = new System.Drawing.Point(787, 752);
            this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.Size = new System.Drawing.Size(130, 23);
            this.ucChamp16.TabIndex = 16;
            this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(70, 784);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(700, 16);
            this.label22.TabIndex = 122;
            this.label22.Text = "Article 13 - Baux du secteur libéralisé";
            // 
            // ucChamp17
            // 
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = true;
            this.ucChamp17.codeChamp = "V3H03=NUM706422";
            this.ucChamp17.codeChampXML = "bauxsecteurliberalise";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Enabled = false;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.inputLimitedToWidth = false;
            this.ucChamp17.libLORROZA = "Article 13 - Baux du secteur libéralisé";
            this.ucChamp17.Location = new System.Drawing.Point(787, 780);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.Size = new System.Drawing.Size(130, 23);
            this.ucChamp17.TabIndex = 17;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label23
            // 
            this.label23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label23.Location = new System.Drawing.Point(70, 812);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(700, 16);
            this.label23.TabIndex = 123;
            this.label23.Text = "Article 13 - Droits spécifiques des sociétés (conseils, statuts)";
            // 
            // ucChamp18
            // 
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp18.blancSiZero = true;
            this.ucChamp18.codeChamp = "V3H04=NUM706423";
            this.ucChamp18.codeChampXML = "droitsspecifiquesdessocietes";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp18.Enabled = false;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.inputLimitedToWidth = false;
            this.ucChamp18.libLORROZA = "Article 13 - Droits spécifiques des sociétés (conseils, statuts)";
            this.ucChamp18.Location = new System.Drawing.Point(787, 808);
            this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp18.Name = "ucChamp18";
            this.ucChamp18.Size = new System.Drawing.Size(130, 23);
            this.ucChamp18.TabIndex = 18;
            this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label24
            // 
            this.label24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label24.Location = new System.Drawing.Point(70, 840);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(700, 16);
            this.label24.TabIndex = 124;
            this.label24.Text = "Sous-total article 13";
            // 
            // ucChamp19
            // 
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp19.blancSiZero = true;
            this.ucChamp19.codeChamp = "STOT_V3H13=V3H01+V3H02+V3H03+V3H04";
            this.ucChamp19.codeChampXML = "soustotalart13";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp19.Enabled = false;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.inputLimitedToWidth = false;
            this.ucChamp19.libLORROZA = "Sous-total article 13";
            this.ucChamp19.Location = new System.Drawing.Point(787, 836);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.Size = new System.Drawing.Size(130, 23);
            this.ucChamp19.TabIndex = 19;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label25
            // 
            this.label25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label25.Location = new System.Drawing.Point(70, 868);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(700, 16);
            this.label25.TabIndex = 125;
            this.label25.Text = "Article 4 - Droits de recettes - gérance";
            // 
            // ucChamp20
            // 
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp20.blancSiZero = true;
            this.ucChamp20.codeChamp = "V3H05=NUM706430";
            this.ucChamp20.codeChampXML = "droitsrecettesgerance";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp20.Enabled = false;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.inputLimitedToWidth = false;
            this.ucChamp20.libLORROZA = "Article 4 - Droits de recettes - gérance";
            this.ucChamp20.Location = new System.Drawing.Point(787, 864);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.Size = new System.Drawing.Size(130, 23);
            this.ucChamp20.TabIndex = 20;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label26
            // 
            this.label26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label26.Location = new System.Drawing.Point(70, 896);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(700, 16);
            this.label26.TabIndex = 126;
            this.label26.Text = "Article 4 - Expertises";
            // 
            // ucChamp21
            // 
            this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp21.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp21.blancSiZero = true;
            this.ucChamp21.codeChamp = "V3H06=NUM706440";
            this.ucChamp21.codeChampXML = "expertises";
            this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp21.Enabled = false;
            this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp21.inputLimitedToWidth = false;
            this.ucChamp21.libLORROZA = "Article 4 - Expertises";
            this.ucChamp21.Location = new System.Drawing.Point(787, 892);
            this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp21.Name = "ucChamp21";
            this.ucChamp21.Size = new System.Drawing.Size(130, 23);
            this.ucChamp21.TabIndex = 21;
            this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label27
            // 
            this.label27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label27.Location = new System.Drawing.Point(70, 924);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(700, 16);
            this.label27.TabIndex = 127;
            this.label27.Text = "Article 4 - Conseil patrimonial - consultation, analyse";
            // 
            // ucChamp22
            // 
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp22.blancSiZero = true;
            this.ucChamp22.codeChamp = "V3H07=NUM706451";
            this.ucChamp22.codeChampXML = "conseilpatrimonialconsultationanalyse";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp22.Enabled = false;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.libLORROZA = "Article 4 - Conseil patrimonial - consultation, analyse";
            this.ucChamp22.Location = new System.Drawing.Point(787, 920);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.Size = new System.Drawing.Size(130, 23);
            this.ucChamp22.TabIndex = 22;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label28
            // 
            this.label28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label28.Location = new System.Drawing.Point(70, 952);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(700, 16);
            this.label28.TabIndex = 128;
            this.label28.Text = "Article 4 - Conseil aux associations et collectivités";
            // 
            // ucChamp23
            // 
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp23.blancSiZero = true;
            this.ucChamp23.codeChamp = "V3H08=NUM706460";
            this.ucChamp23.codeChampXML = "conseilauxassociationsetcollectivites";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp23.Enabled = false;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.inputLimitedToWidth = false;
            this.ucChamp23.libLORROZA = "Article 4 - Conseil aux associations et collectivités";
            this.ucChamp23.Location = new System.Drawing.Point(787, 948);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.Size = new System.Drawing.Size(130, 23);
            this.ucChamp23.TabIndex = 23;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label29
            // 
            this.label29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label29.Location = new System.Drawing.Point(70, 980);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(700, 16);
            this.label29.TabIndex = 129;
            this.label29.Text = "Article 4 - Autres conseils juridiques et fiscaux";
            // 
            // ucChamp24
            // 
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp24.blancSiZero = true;
            this.ucChamp24.codeChamp = "V3H09=NUM706470";
            this.ucChamp24.codeChampXML = "autresconseilsjuridiques";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp24.Enabled = false;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.inputLimitedToWidth = false;
            this.ucChamp24.libLORROZA = "Article 4 - Autres conseils juridiques et fiscaux";
            this.ucChamp24.Location = new System.Drawing.Point(787, 976);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.Size = new System.Drawing.Size(130, 23);
            this.ucChamp24.TabIndex = 24;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label30
            // 
            this.label30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label30.Location = new System.Drawing.Point(70, 1008);
            this.label30.Name = "label30";
            this.label30.Size = new System.Drawing.Size(700, 16);
            this.label30.TabIndex = 130;
            this.label30.Text = "Sous-total article 4";
            // 
            // ucChamp25
            // 
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp25.blancSiZero = true;
            this.ucChamp25.codeChamp = "STOT_V3H4=V3H05+V3H06+V3H07+V3H08+V3H09";
            this.ucChamp25.codeChampXML = "soustotalart4";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp25.Enabled = false;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.inputLimitedToWidth = false;
            this.ucChamp25.libLORROZA = "Sous-total article 4";
            this.ucChamp25.Location = new System.Drawing.Point(787, 1004);
            this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp25.Name = "ucChamp25";
            this.ucChamp25.Size = new System.Drawing.Size(130, 23);
            this.ucChamp25.TabIndex = 25;
            this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label31
            // 
            this.label31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label31.Location = new System.Drawing.Point(70, 1036);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(700, 16);
            this.label31.TabIndex = 131;
            this.label31.Text = "Total cadre H";
            // 
            // ucChamp26
            // 
            this.ucChamp26.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp26.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp26.blancSiZero = true;
            this.ucChamp26.codeChamp = "TOT_V3H=V3H01+V3H02+V3H03+V3H04+V3H05+V3H06+V3H07+V3H08+V3H09";
            this.ucChamp26.codeChampXML = "cadreh.total";
            this.ucChamp26.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp26.Enabled = false;
            this.ucChamp26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp26.inputLimitedToWidth = false;
            this.ucChamp26.libLORROZA = "Total cadre H";
            this.ucChamp26.Location = new System.Drawing.Point(787, 1032);
            this.ucChamp26.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp26.Name = "ucChamp26";
            this.ucChamp26.Size = new System.Drawing.Size(130, 23);
            this.ucChamp26.TabIndex = 26;
            this.ucChamp26.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp26.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label32
            // 
            this.label32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label32.Location = new System.Drawing.Point(52, 1066);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(860, 16);
            this.label32.TabIndex = 132;
            this.label32.Text = "Cadre I - Impôts et taxes perçus pour le compte du Trésor";
            // 
            // label33
            // 
            this.label33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label33.Location = new System.Drawing.Point(70, 1092);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(700, 16);
            this.label33.TabIndex = 133;
            this.label33.Text = "Taxe de publicité foncière, TVA sur mutation, prélèvement libératoire, enregistrement";
            // 
            // ucChamp27
            // 
            this.ucChamp27.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp27.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp27.BackColor = System.Drawing.Color.White;
            this.ucChamp27.blancSiZero = true;
            this.ucChamp27.codeChamp = "J01=";
            this.ucChamp27.codeChampXML = "taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement";
            this.ucChamp27.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp27.inputLimitedToWidth = false;
            this.ucChamp27.libLORROZA = "Taxe de publicité foncière, TVA sur mutation, prélèvement libératoire, enregistrement";
            this.ucChamp27.Location = new System.Drawing.Point(787, 1088);
            this.ucChamp27.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp27.Name = "ucChamp27";
            this.ucChamp27.Size = new System.Drawing.Size(130, 23);
            this.ucChamp27.TabIndex = 27;
            this.ucChamp27.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp27.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label34
            // 
            this.label34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label34.Location = new System.Drawing.Point(70, 1120);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(700, 16);
            this.label34.TabIndex = 134;
            this.label34.Text = "Droits de mutation entre vifs";
            // 
            // ucChamp28
            // 
            this.ucChamp28.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp28.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp28.BackColor = System.Drawing.Color.White;
            this.ucChamp28.blancSiZero = true;
            this.ucChamp28.codeChamp = "J02=";
            this.ucChamp28.codeChampXML = "droitmutationentrevifs";
            this.ucChamp28.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp28.inputLimitedToWidth = false;
            this.ucChamp28.libLORROZA = "Droits de mutation entre vifs";
            this.ucChamp28.Location = new System.Drawing.Point(787, 1116);
            this.ucChamp28.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp28.Name = "ucChamp28";
            this.ucChamp28.Size = new System.Drawing.Size(130, 23);
            this.ucChamp28.TabIndex = 28;
            this.ucChamp28.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp28.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label35
            // 
            this.label35.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label35.Location = new System.Drawing.Point(70, 1148);
            this.label35.Name = "label35";
            this.label35.Size = new System.Drawing.Size(700, 16);
            this.label35.TabIndex = 135;
            this.label35.Text = "Droits de succession";
            // 
            // ucChamp29
            // 
            this.ucChamp29.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp29.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp29.BackColor = System.Drawing.Color.White;
            this.ucChamp29.blancSiZero = true;
            this.ucChamp29.codeChamp = "J03=";
            this.ucChamp29.codeChampXML = "droitssuccession";
            this.ucChamp29.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp29.inputLimitedToWidth = false;
            this.ucChamp29.libLORROZA = "Droits de succession";
            this.ucChamp29.Location = new System.Drawing.Point(787, 1144);
            this.ucChamp29.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp29.Name = "ucChamp29";
            this.ucChamp29.Size = new System.Drawing.Size(130, 23);
            this.ucChamp29.TabIndex = 29;
            this.ucChamp29.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp29.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label36
            // 
            this.label36.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label36.Location = new System.Drawing.Point(70, 1176);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(700, 16);
            this.label36.TabIndex = 136;
            this.label36.Text = "Plus-values";
            // 
            // ucChamp30
            // 
            this.ucChamp30.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp30.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp30.BackColor = System.Drawing.Color.White;
            this.ucChamp30.blancSiZero = true;
            this.ucChamp30.codeChamp = "J04=";
            this.ucChamp30.codeChampXML = "plusvalues";
            this.ucChamp30.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp30.inputLimitedToWidth = false;
            this.ucChamp30.libLORROZA = "Plus-values";
            this.ucChamp30.Location = new System.Drawing.Point(787, 1172);
            this.ucChamp30.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp30.Name = "ucChamp30";
            this.ucChamp30.Size = new System.Drawing.Size(130, 23);
            this.ucChamp30.TabIndex = 30;
            this.ucChamp30.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp30.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label37
            // 
            this.label37.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label37.Location = new System.Drawing.Point(70, 1204);
            this.label37.Name = "label37";
            this.label37.Size = new System.Drawing.Size(700, 16);
            this.label37.TabIndex = 137;
            this.label37.Text = "Total cadre I";
            // 
            // ucChamp31
            // 
            this.ucChamp31.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp31.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp31.blancSiZero = true;
            this.ucChamp31.codeChamp = "TOT_J=J01+J02+J03+J04";
            this.ucChamp31.codeChampXML = "cadrei.total";
            this.ucChamp31.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp31.Enabled = false;
            this.ucChamp31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp31.inputLimitedToWidth = false;
            this.ucChamp31.libLORROZA = "Total cadre I";
            this.ucChamp31.Location = new System.Drawing.Point(787, 1200);
            this.ucChamp31.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp31.Name = "ucChamp31";
            this.ucChamp31.Size = new System.Drawing.Size(130, 23);
            this.ucChamp31.TabIndex = 31;
            this.ucChamp31.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp31.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucHeaderFields1
            // 
            this.ucHeaderFields1.BackColor = System.Drawing.Color.White;
            this.ucHeaderFields1.canEdit = false;
            this.ucHeaderFields1.Location = new System.Drawing.Point(52, 173);
            this.ucHeaderFields1.Name = "ucHeaderFields1";
            this.ucHeaderFields1.Size = new System.Drawing.Size(874, 32);
            this.ucHeaderFields1.TabIndex = 0;
            // 
            // ucPageTrois
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageTrois";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageTrois_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
