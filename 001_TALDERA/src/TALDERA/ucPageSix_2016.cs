/*
 * Page of volet 6 for the 2016 and later schemas: the same operating income as ucPageSix, with
 * formalities and proportional emoluments given net of their écrêtement accounts (706129,
 * 7062019, 7062089) and the rebates split into total and partial ones (10 % and 40 % maximum).
 * Every amount is a formula on the accounts (NUM + account root, as ucCptCompta renumbers the
 * ledger); the sub-total and TOT_F1, read by volet 8, add the lines.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Builds a read-only page of operating income in which every amount box is disabled and takes
    /// its value from its codeChamp formula, written as "name=expression". The leaf lines name
    /// account roots with the NUM prefix, and the two totals refer to those leaf names (P01 … P15),
    /// so renaming any code silently drops that line from the sums. STOT_F1_16 adds fourteen terms:
    /// the emoluments, the écrêtement lines and the rebate lines P08A, P09A, P08B and P09B. TOT_F1
    /// repeats those fourteen terms and adds P11 to P15 rather than referring to the sub-total.
    /// Neither total includes the "dont 10 %" and "dont 40 %" lines P08C, P08D, P09C and P09D.
    /// </summary>
    public class ucPageSix_2016 : ucPage
    {
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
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
        private ucChamp ucChamp4;
        private System.Windows.Forms.Label label7;
        private ucChamp ucChamp5;
        private System.Windows.Forms.Label label8;
        private ucChamp ucChamp6;
        private System.Windows.Forms.Label label9;
        private ucChamp ucChamp7;
        private System.Windows.Forms.Label label10;
        private ucChamp ucChamp8;
        private System.Windows.Forms.Label label11;
        private ucChamp ucChamp9;
        private System.Windows.Forms.Label label12;
        private ucChamp ucChamp10;
        private System.Windows.Forms.Label label13;
        private ucChamp ucChamp11;
        private System.Windows.Forms.Label label14;
        private ucChamp ucChamp12;
        private System.Windows.Forms.Label label15;
        private ucChamp ucChamp13;
        private System.Windows.Forms.Label label16;
        private ucChamp ucChamp14;
        private System.Windows.Forms.Label label17;
        private ucChamp ucChamp15;
        private System.Windows.Forms.Label label18;
        private ucChamp ucChamp16;
        private System.Windows.Forms.Label label19;
        private ucChamp ucChamp17;
        private System.Windows.Forms.Label label20;
        private ucChamp ucChamp18;
        private System.Windows.Forms.Label label21;
        private ucChamp ucChamp19;
        private System.Windows.Forms.Label label22;
        private ucChamp ucChamp20;
        private System.Windows.Forms.Label label23;
        private ucChamp ucChamp21;
        private System.Windows.Forms.Label label24;
        private ucChamp ucChamp22;
        private System.Windows.Forms.Label label25;
        private ucChamp ucChamp23;
        private System.Windows.Forms.Label label26;
        private ucChamp ucChamp24;
        private System.Windows.Forms.Label label27;
        private ucChamp ucChamp25;

        public ucPageSix_2016()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Centres the fixed-width page when the control is wider than it, shifted 10 px left. For
        /// example, a width of 1200 gives (1200 − 966) / 2 − 10 = 107. When the control is
        /// narrower, the page sticks to the left edge and AutoScroll lets the user reach the rest.
        /// </summary>
        private void ucPageSix_2016_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// Rows sit 28 px apart, with each label at x = 70 and its amount box at x = 787. Field tab
        /// indexes run 1–25 in row order and labels use 100 and up, so inserting a row means
        /// shifting every later Location and TabIndex.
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
            this.ucChamp4 = new TALDERA.ucChamp();
            this.label7 = new System.Windows.Forms.Label();
            this.ucChamp5 = new TALDERA.ucChamp();
            this.label8 = new System.Windows.Forms.Label();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.label9 = new System.Windows.Forms.Label();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.label10 = new System.Windows.Forms.Label();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.label11 = new System.Windows.Forms.Label();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.label12 = new System.Windows.Forms.Label();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.label13 = new System.Windows.Forms.Label();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.label14 = new System.Windows.Forms.Label();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.label15 = new System.Windows.Forms.Label();
            this.ucChamp13 = new TALDERA.ucChamp();
            this.label16 = new System.Windows.Forms.Label();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.label17 = new System.Windows.Forms.Label();
            this.ucChamp15 = new TALDERA.ucChamp();
            this.label18 = new System.Windows.Forms.Label();
            this.ucChamp16 = new TALDERA.ucChamp();
            this.label19 = new System.Windows.Forms.Label();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.label20 = new System.Windows.Forms.Label();
            this.ucChamp18 = new TALDERA.ucChamp();
            this.label21 = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.label22 = new System.Windows.Forms.Label();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.label23 = new System.Windows.Forms.Label();
            this.ucChamp21 = new TALDERA.ucChamp();
            this.label24 = new System.Windows.Forms.Label();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.label25 = new System.Windows.Forms.Label();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.label26 = new System.Windows.Forms.Label();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.label27 = new System.Windows.Forms.Label();
            this.ucChamp25 = new TALDERA.ucChamp();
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
            this.panel1.Controls.Add(this.ucChamp4);
            this.panel1.Controls.Add(this.label7);
            this.panel1.Controls.Add(this.ucChamp5);
            this.panel1.Controls.Add(this.label8);
            this.panel1.Controls.Add(this.ucChamp6);
            this.panel1.Controls.Add(this.label9);
            this.panel1.Controls.Add(this.ucChamp7);
            this.panel1.Controls.Add(this.label10);
            this.panel1.Controls.Add(this.ucChamp8);
            this.panel1.Controls.Add(this.label11);
            this.panel1.Controls.Add(this.ucChamp9);
            this.panel1.Controls.Add(this.label12);
            this.panel1.Controls.Add(this.ucChamp10);
            this.panel1.Controls.Add(this.label13);
            this.panel1.Controls.Add(this.ucChamp11);
            this.panel1.Controls.Add(this.label14);
            this.panel1.Controls.Add(this.ucChamp12);
            this.panel1.Controls.Add(this.label15);
            this.panel1.Controls.Add(this.ucChamp13);
            this.panel1.Controls.Add(this.label16);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.label17);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.label18);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.label19);
            this.panel1.Controls.Add(this.ucChamp17);
            this.panel1.Controls.Add(this.label20);
            this.panel1.Controls.Add(this.ucChamp18);
            this.panel1.Controls.Add(this.label21);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.label23);
            this.panel1.Controls.Add(this.ucChamp21);
            this.panel1.Controls.Add(this.label24);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.label25);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.label26);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.label27);
            this.panel1.Controls.Add(this.ucChamp25);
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
            this.label1.Text = "Volet 6 - Produits d\'exploitation (DAP 2016)";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(52, 226);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(860, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Emoluments et honoraires nets de remises";
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(70, 252);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(700, 16);
            this.label3.TabIndex = 103;
            this.label3.Text = "Emoluments fixes - actes";
            // 
            // ucChamp1
            // 
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.codeChamp = "P01=NUM70611";
            this.ucChamp1.codeChampXML = "emolumentsfixesactes";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp1.Enabled = false;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Emoluments fixes - actes";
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
            this.label4.Text = "Emoluments fixes - formalités (sauf 706129)";
            // 
            // ucChamp2
            // 
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.codeChamp = "P02A=NUM70612-NUM706129";
            this.ucChamp2.codeChampXML = "emolumentsfixesformalitessauf706129";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp2.Enabled = false;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.libLORROZA = "Emoluments fixes - formalités (sauf 706129)";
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
            this.label5.Text = "Ecrêtement sur émoluments de formalités";
            // 
            // ucChamp3
            // 
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.codeChamp = "P02B=NUM706129";
            this.ucChamp3.codeChampXML = "ecretementsuremolumentsformalites";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp3.Enabled = false;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.libLORROZA = "Ecrêtement sur émoluments de formalités";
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
            this.label6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.Location = new System.Drawing.Point(70, 336);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(700, 16);
            this.label6.TabIndex = 106;
            this.label6.Text = "Emoluments proportionnels (sauf 7062019 et 7062089)";
            // 
            // ucChamp4
            // 
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.codeChamp = "P03A=NUM7062-NUM7062019-NUM7062089";
            this.ucChamp4.codeChampXML = "emolumentsproportionnelssauf7062019et7062089";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp4.Enabled = false;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.libLORROZA = "Emoluments proportionnels (sauf 7062019 et 7062089)";
            this.ucChamp4.Location = new System.Drawing.Point(787, 332);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.Size = new System.Drawing.Size(130, 23);
            this.ucChamp4.TabIndex = 4;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label7
            // 
            this.label7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.Location = new System.Drawing.Point(70, 364);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(700, 16);
            this.label7.TabIndex = 107;
            this.label7.Text = "Ecrêtement sur émoluments proportionnels de ventes";
            // 
            // ucChamp5
            // 
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.codeChamp = "P03B=NUM7062019";
            this.ucChamp5.codeChampXML = "ecretementsuremolumentsproportionnels";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp5.Enabled = false;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.libLORROZA = "Ecrêtement sur émoluments proportionnels de ventes";
            this.ucChamp5.Location = new System.Drawing.Point(787, 360);
            this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.Size = new System.Drawing.Size(130, 23);
            this.ucChamp5.TabIndex = 5;
            this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label8
            // 
            this.label8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.Location = new System.Drawing.Point(70, 392);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(700, 16);
            this.label8.TabIndex = 108;
            this.label8.Text = "Ecrêtement sur émoluments proportionnels divers";
            // 
            // ucChamp6
            // 
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.codeChamp = "P03C=NUM7062089";
            this.ucChamp6.codeChampXML = "ecretementsuremolumentsproportionnelsdivers";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Enabled = false;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.libLORROZA = "Ecrêtement sur émoluments proportionnels divers";
            this.ucChamp6.Location = new System.Drawing.Point(787, 388);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.Size = new System.Drawing.Size(130, 23);
            this.ucChamp6.TabIndex = 6;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label9
            // 
            this.label9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.Location = new System.Drawing.Point(70, 420);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(700, 16);
            this.label9.TabIndex = 109;
            this.label9.Text = "Honoraires";
            // 
            // ucChamp7
            // 
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.codeChamp = "P04=NUM7064";
            this.ucChamp7.codeChampXML = "honoraires";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp7.Enabled = false;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.libLORROZA = "Honoraires";
            this.ucChamp7.Location = new System.Drawing.Point(787, 416);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.Size = new System.Drawing.Size(130, 23);
            this.ucChamp7.TabIndex = 7;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label10
            // 
            this.label10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.Location = new System.Drawing.Point(70, 448);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(700, 16);
            this.label10.TabIndex = 110;
            this.label10.Text = "Emoluments acquis des confrères";
            // 
            // ucChamp8
            // 
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.codeChamp = "P05=NUM7068";
            this.ucChamp8.codeChampXML = "emolumentsacquisdesconfreres";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Enabled = false;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.libLORROZA = "Emoluments acquis des confrères";
            this.ucChamp8.Location = new System.Drawing.Point(787, 444);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.Size = new System.Drawing.Size(130, 23);
            this.ucChamp8.TabIndex = 8;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label11
            // 
            this.label11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.Location = new System.Drawing.Point(70, 476);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(700, 16);
            this.label11.TabIndex = 111;
            this.label11.Text = "Produits des activités annexes";
            // 
            // ucChamp9
            // 
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.codeChamp = "P06=NUM708";
            this.ucChamp9.codeChampXML = "produitsdesactivitesannexes";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Enabled = false;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.libLORROZA = "Produits des activités annexes";
            this.ucChamp9.Location = new System.Drawing.Point(787, 472);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.Size = new System.Drawing.Size(130, 23);
            this.ucChamp9.TabIndex = 9;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label12
            // 
            this.label12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label12.Location = new System.Drawing.Point(70, 504);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(700, 16);
            this.label12.TabIndex = 112;
            this.label12.Text = "Emoluments acquis aux confrères ou honoraires rétrocédés";
            // 
            // ucChamp10
            // 
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.codeChamp = "P07=NUM7069";
            this.ucChamp10.codeChampXML = "emolumentsaquisauxconfreresouhonorairesretrocedes";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp10.Enabled = false;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.libLORROZA = "Emoluments acquis aux confrères ou honoraires rétrocédés";
            this.ucChamp10.Location = new System.Drawing.Point(787, 500);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.Size = new System.Drawing.Size(130, 23);
            this.ucChamp10.TabIndex = 10;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label13
            // 
            this.label13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label13.Location = new System.Drawing.Point(70, 532);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(700, 16);
            this.label13.TabIndex = 113;
            this.label13.Text = "Remises totales aux proches parents et collaborateurs";
            // 
            // ucChamp11
            // 
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.codeChamp = "P08A=NUM709615+NUM709626+NUM709645";
            this.ucChamp11.codeChampXML = "remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp11.Enabled = false;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.libLORROZA = "Remises totales aux proches parents et collaborateurs";
            this.ucChamp11.Location = new System.Drawing.Point(787, 528);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.Size = new System.Drawing.Size(130, 23);
            this.ucChamp11.TabIndex = 11;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label14
            // 
            this.label14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label14.Location = new System.Drawing.Point(70, 560);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(700, 16);
            this.label14.TabIndex = 114;
            this.label14.Text = "Autres remises totales aux clients";
            // 
            // ucChamp12
            // 
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.codeChamp = "P09A=NUM709611+NUM709622+NUM709641";
            this.ucChamp12.codeChampXML = "autresremisestotalesemolumentsethonorairesauxclients";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp12.Enabled = false;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.libLORROZA = "Autres remises totales aux clients";
            this.ucChamp12.Location = new System.Drawing.Point(787, 556);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.Size = new System.Drawing.Size(130, 23);
            this.ucChamp12.TabIndex = 12;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label15
            // 
            this.label15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label15.Location = new System.Drawing.Point(70, 588);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(700, 16);
            this.label15.TabIndex = 115;
            this.label15.Text = "Remises partielles d\'émoluments aux proches parents et collaborateurs";
            // 
            // ucChamp13
            // 
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.codeChamp = "P08B=NUM709625";
            this.ucChamp13.codeChampXML = "remisespartiellesemolumentsauxprochesparentsetcollaborateurs";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp13.Enabled = false;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.libLORROZA = "Remises partielles d\'émoluments aux proches parents et collaborateurs";
            this.ucChamp13.Location = new System.Drawing.Point(787, 584);
            this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.Size = new System.Drawing.Size(130, 23);
            this.ucChamp13.TabIndex = 13;
            this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label16
            // 
            this.label16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label16.Location = new System.Drawing.Point(70, 616);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(700, 16);
            this.label16.TabIndex = 116;
            this.label16.Text = "    dont remises de 10 % maximum";
            // 
            // ucChamp14
            // 
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.codeChamp = "P08C=NUM7096250";
            this.ucChamp14.codeChampXML = "remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp14.Enabled = false;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.libLORROZA = "    dont remises de 10 % maximum";
            this.ucChamp14.Location = new System.Drawing.Point(787, 612);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.Size = new System.Drawing.Size(130, 23);
            this.ucChamp14.TabIndex = 14;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label17
            // 
            this.label17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label17.Location = new System.Drawing.Point(70, 644);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(700, 16);
            this.label17.TabIndex = 117;
            this.label17.Text = "    dont remises de 40 % maximum";
            // 
            // ucChamp15
            // 
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.codeChamp = "P08D=NUM7096251";
            this.ucChamp15.codeChampXML = "remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp15.Enabled = false;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.libLORROZA = "    dont remises de 40 % maximum";
            this.ucChamp15.Location = new System.Drawing.Point(787, 640);
            this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.Size = new System.Drawing.Size(130, 23);
            this.ucChamp15.TabIndex = 15;
            this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label18
            // 
            this.label18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label18.Location = new System.Drawing.Point(70, 672);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(700, 16);
            this.label18.TabIndex = 118;
            this.label18.Text = "Remises partielles d\'émoluments aux clients";
            // 
            // ucChamp16
            // 
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.codeChamp = "P09B=NUM709621";
            this.ucChamp16.codeChampXML = "remisespartiellesemolumentsauxclients";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp16.Enabled = false;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.libLORROZA = "Remises partielles d\'émoluments aux clients";
            this.ucChamp16.Location = new System.Drawing.Point(787, 668);
            this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.Size = new System.Drawing.Size(130, 23);
            this.ucChamp16.TabIndex = 16;
            this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label19
            // 
            this.label19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label19.Location = new System.Drawing.Point(70, 700);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(700, 16);
            this.label19.TabIndex = 119;
            this.label19.Text = "    dont remises de 10 % maximum";
            // 
            // ucChamp17
            // 
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = true;
            this.ucChamp17.codeChamp = "P09C=NUM7096210";
            this.ucChamp17.codeChampXML = "remisespartiellesemolumentsauxclients10pourcentmaximum";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Enabled = false;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.inputLimitedToWidth = false;
            this.ucChamp17.libLORROZA = "    dont remises de 10 % maximum";
            this.ucChamp17.Location = new System.Drawing.Point(787, 696);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.Size = new System.Drawing.Size(130, 23);
            this.ucChamp17.TabIndex = 17;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label20
            // 
            this.label20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.Location = new System.Drawing.Point(70, 728);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(700, 16);
            this.label20.TabIndex = 120;
            this.label20.Text = "    dont remises de 40 % maximum";
            // 
            // ucChamp18
            // 
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp18.blancSiZero = true;
            this.ucChamp18.codeChamp = "P09D=NUM7096211";
            this.ucChamp18.codeChampXML = "remisespartiellesemolumentsauxclients40pourcentmaximum";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp18.Enabled = false;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.inputLimitedToWidth = false;
            this.ucChamp18.libLORROZA = "    dont remises de 40 % maximum";
            this.ucChamp18.Location = new System.Drawing.Point(787, 724);
            this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp18.Name = "ucChamp18";
            this.ucChamp18.Size = new System.Drawing.Size(130, 23);
            this.ucChamp18.TabIndex = 18;
            this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label21
            // 
            this.label21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label21.Location = new System.Drawing.Point(70, 756);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(700, 16);
            this.label21.TabIndex = 121;
            this.label21.Text = "Total émoluments et honoraires nets de remises";
            // 
            // ucChamp19
            // 
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp19.blancSiZero = true;
            this.ucChamp19.codeChamp = "STOT_F1_16=P01+P02A+P02B+P03A+P03B+P03C+P04+P05+P06+P07+P08A+P09A+P08B+P09B";
            this.ucChamp19.codeChampXML = "emolumentsethonorairesnetsderemise.total";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp19.Enabled = false;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.inputLimitedToWidth = false;
            this.ucChamp19.libLORROZA = "Total émoluments et honoraires nets de remises";
            this.ucChamp19.Location = new System.Drawing.Point(787, 752);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.Size = new System.Drawing.Size(130, 23);
            this.ucChamp19.TabIndex = 19;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(70, 784);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(700, 16);
            this.label22.TabIndex = 122;
            this.label22.Text = "Variation des stocks d\'en-cours";
            // 
            // ucChamp20
            // 
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp20.blancSiZero = true;
            this.ucChamp20.codeChamp = "P11=NUM713";
            this.ucChamp20.codeChampXML = "variationsdesstocksencours";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp20.Enabled = false;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.inputLimitedToWidth = false;
            this.ucChamp20.libLORROZA = "Variation des stocks d\'en-cours";
            this.ucChamp20.Location = new System.Drawing.Point(787, 780);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.Size = new System.Drawing.Size(130, 23);
            this.ucChamp20.TabIndex = 20;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label23
            // 
            this.label23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label23.Location = new System.Drawing.Point(70, 812);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(700, 16);
            this.label23.TabIndex = 123;
            this.label23.Text = "Subventions d\'exploitation";
            // 
            // ucChamp21
            // 
            this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp21.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp21.blancSiZero = true;
            this.ucChamp21.codeChamp = "P12=NUM74";
            this.ucChamp21.codeChampXML = "subventionsexploitation";
            this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp21.Enabled = false;
            this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp21.inputLimitedToWidth = false;
            this.ucChamp21.libLORROZA = "Subventions d\'exploitation";
            this.ucChamp21.Location = new System.Drawing.Point(787, 808);
            this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp21.Name = "ucChamp21";
            this.ucChamp21.Size = new System.Drawing.Size(130, 23);
            this.ucChamp21.TabIndex = 21;
            this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label24
            // 
            this.label24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label24.Location = new System.Drawing.Point(70, 840);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(700, 16);
            this.label24.TabIndex = 124;
            this.label24.Text = "Autres produits de gestion courante";
            // 
            // ucChamp22
            // 
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp22.blancSiZero = true;
            this.ucChamp22.codeChamp = "P13=NUM75";
            this.ucChamp22.codeChampXML = "autresproduitsgestioncourante";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp22.Enabled = false;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.libLORROZA = "Autres produits de gestion courante";
            this.ucChamp22.Location = new System.Drawing.Point(787, 836);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.Size = new System.Drawing.Size(130, 23);
            this.ucChamp22.TabIndex = 22;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label25
            // 
            this.label25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label25.Location = new System.Drawing.Point(70, 868);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(700, 16);
            this.label25.TabIndex = 125;
            this.label25.Text = "Reprises sur amortissements et provisions";
            // 
            // ucChamp23
            // 
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp23.blancSiZero = true;
            this.ucChamp23.codeChamp = "P14=NUM781";
            this.ucChamp23.codeChampXML = "reprisessuramortissementsetprovisions";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp23.Enabled = false;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.inputLimitedToWidth = false;
            this.ucChamp23.libLORROZA = "Reprises sur amortissements et provisions";
            this.ucChamp23.Location = new System.Drawing.Point(787, 864);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.Size = new System.Drawing.Size(130, 23);
            this.ucChamp23.TabIndex = 23;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label26
            // 
            this.label26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label26.Location = new System.Drawing.Point(70, 896);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(700, 16);
            this.label26.TabIndex = 126;
            this.label26.Text = "Transferts de charges";
            // 
            // ucChamp24
            // 
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp24.blancSiZero = true;
            this.ucChamp24.codeChamp = "P15=NUM791";
            this.ucChamp24.codeChampXML = "transfertcharges";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp24.Enabled = false;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.inputLimitedToWidth = false;
            this.ucChamp24.libLORROZA = "Transferts de charges";
            this.ucChamp24.Location = new System.Drawing.Point(787, 892);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.Size = new System.Drawing.Size(130, 23);
            this.ucChamp24.TabIndex = 24;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label27
            // 
            this.label27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label27.Location = new System.Drawing.Point(70, 924);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(700, 16);
            this.label27.TabIndex = 127;
            this.label27.Text = "Total des produits d\'exploitation";
            // 
            // ucChamp25
            // 
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp25.blancSiZero = true;
            this.ucChamp25.codeChamp = "TOT_F1=P01+P02A+P02B+P03A+P03B+P03C+P04+P05+P06+P07+P08A+P09A+P08B+P09B+P11+P12+P13+P14+P15";
            this.ucChamp25.codeChampXML = "produitexploitation.total";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp25.Enabled = false;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.inputLimitedToWidth = false;
            this.ucChamp25.libLORROZA = "Total des produits d\'exploitation";
            this.ucChamp25.Location = new System.Drawing.Point(787, 920);
            this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp25.Name = "ucChamp25";
            this.ucChamp25.Size = new System.Drawing.Size(130, 23);
            this.ucChamp25.TabIndex = 25;
            this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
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
            // ucPageSix_2016
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageSix_2016";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageSix_2016_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
