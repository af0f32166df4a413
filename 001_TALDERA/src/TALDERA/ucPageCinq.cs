/*
 * Page of volet 5, the liabilities side of the balance sheet: every line is typed in, the
 * sub-total and totals are formulas over the lines.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    public class ucPageCinq : ucPage
    {
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
        /// <summary>
        /// The bordered white sheet that holds every label and field. It sits at the top of panel2,
        /// which is 20 pixels taller, and panel2 sits 20 pixels below the top of this control,
        /// giving the 1408-pixel height.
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
        private System.Windows.Forms.Label label17;
        private ucChamp ucChamp14;
        private System.Windows.Forms.Label label18;
        private System.Windows.Forms.Label label19;
        private ucChamp ucChamp15;
        private System.Windows.Forms.Label label20;
        private ucChamp ucChamp16;
        private System.Windows.Forms.Label label21;
        private ucChamp ucChamp17;
        private System.Windows.Forms.Label label22;
        private ucChamp ucChamp18;
        private System.Windows.Forms.Label label23;
        private ucChamp ucChamp19;
        private System.Windows.Forms.Label label24;
        private ucChamp ucChamp20;
        private System.Windows.Forms.Label label25;
        private ucChamp ucChamp21;
        private System.Windows.Forms.Label label26;
        private ucChamp ucChamp22;
        private System.Windows.Forms.Label label27;
        private ucChamp ucChamp23;
        private System.Windows.Forms.Label label28;
        private ucChamp ucChamp24;
        private System.Windows.Forms.Label label29;
        private ucChamp ucChamp25;

        public ucPageCinq()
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
        /// Centres the sheet, then moves it 10 pixels left. For a width of 1200: (1200 − 966) / 2 −
        /// 10 = 107. When the control is no wider than panel2, Left stays at 0 rather than going
        /// negative.
        /// </summary>
        private void ucPageCinq_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// The typed-in lines carry codes B01 to B21, each with attribute S and a white background.
        /// The four total fields are disabled, with the darker background, and their codeChamp
        /// holds "name=sum of codes". STOT_B1 covers B01–B09, and TOT_B1 adds B10 and B11 to that.
        /// TOT_B3 covers B13–B21, and TOT_B sums all 21 codes directly, including B12, which has no
        /// total of its own. For example, with B01 = 1000, B07 = −200 and B13 = 500, STOT_B1 is 800
        /// and TOT_B is 1300. The header strip is set to canEdit false.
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
            this.label17 = new System.Windows.Forms.Label();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.label18 = new System.Windows.Forms.Label();
            this.label19 = new System.Windows.Forms.Label();
            this.ucChamp15 = new TALDERA.ucChamp();
            this.label20 = new System.Windows.Forms.Label();
            this.ucChamp16 = new TALDERA.ucChamp();
            this.label21 = new System.Windows.Forms.Label();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.label22 = new System.Windows.Forms.Label();
            this.ucChamp18 = new TALDERA.ucChamp();
            this.label23 = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.label24 = new System.Windows.Forms.Label();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.label25 = new System.Windows.Forms.Label();
            this.ucChamp21 = new TALDERA.ucChamp();
            this.label26 = new System.Windows.Forms.Label();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.label27 = new System.Windows.Forms.Label();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.label28 = new System.Windows.Forms.Label();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.label29 = new System.Windows.Forms.Label();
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
            this.panel1.Controls.Add(this.label17);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.label18);
            this.panel1.Controls.Add(this.label19);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.label20);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.label21);
            this.panel1.Controls.Add(this.ucChamp17);
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.ucChamp18);
            this.panel1.Controls.Add(this.label23);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.label24);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.label25);
            this.panel1.Controls.Add(this.ucChamp21);
            this.panel1.Controls.Add(this.label26);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.label27);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.label28);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.label29);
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
            this.label1.Text = "Volet 5 - Bilan : passif";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(52, 226);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(860, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Capitaux propres";
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(70, 252);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(700, 16);
            this.label3.TabIndex = 103;
            this.label3.Text = "Capital";
            // 
            // ucChamp1
            // 
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.codeChamp = "B01";
            this.ucChamp1.codeChampXML = "capital";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Capital";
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
            this.label4.Text = "Primes d\'émission, de fusion, d\'apport";
            // 
            // ucChamp2
            // 
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.codeChamp = "B02";
            this.ucChamp2.codeChampXML = "primesdemissionfusiondapport";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.libLORROZA = "Primes d\'émission, de fusion, d\'apport";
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
            this.label5.Text = "Ecart de réévaluation";
            // 
            // ucChamp3
            // 
            this.ucChamp3.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.White;
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.codeChamp = "B03";
            this.ucChamp3.codeChampXML = "ecartreevaluation";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.libLORROZA = "Ecart de réévaluation";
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
            this.label6.Text = "Réserves légales";
            // 
            // ucChamp4
            // 
            this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.White;
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.codeChamp = "B04";
            this.ucChamp4.codeChampXML = "reserveslegales";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.libLORROZA = "Réserves légales";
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
            this.label7.Text = "Réserves statutaires ou contractuelles";
            // 
            // ucChamp5
            // 
            this.ucChamp5.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.White;
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.codeChamp = "B05";
            this.ucChamp5.codeChampXML = "reservesstatutairesoucontractuelles";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.libLORROZA = "Réserves statutaires ou contractuelles";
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
            this.label8.Text = "Autres réserves";
            // 
            // ucChamp6
            // 
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.White;
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.codeChamp = "B06";
            this.ucChamp6.codeChampXML = "autresreserves";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.libLORROZA = "Autres réserves";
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
            this.label9.Text = "Report à nouveau";
            // 
            // ucChamp7
            // 
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.White;
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.codeChamp = "B07";
            this.ucChamp7.codeChampXML = "reportanouveau";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.libLORROZA = "Report à nouveau";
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
            this.label10.Text = "Résultat de l\'exercice";
            // 
            // ucChamp8
            // 
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.White;
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.codeChamp = "B08";
            this.ucChamp8.codeChampXML = "resultatlexercice";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.libLORROZA = "Résultat de l\'exercice";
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
            this.label11.Text = "Comptes du ou des notaires associés";
            // 
            // ucChamp9
            // 
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.White;
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.codeChamp = "B09";
            this.ucChamp9.codeChampXML = "comptesduoudesnotairesassocies";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.libLORROZA = "Comptes du ou des notaires associés";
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
            this.label12.Text = "Sous-total";
            // 
            // ucChamp10
            // 
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.codeChamp = "STOT_B1=B01+B02+B03+B04+B05+B06+B07+B08+B09";
            this.ucChamp10.codeChampXML = "capitauxpropres.soustotal";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp10.Enabled = false;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.libLORROZA = "Sous-total";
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
            this.label13.Text = "Subventions d\'investissement";
            // 
            // ucChamp11
            // 
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.White;
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.codeChamp = "B10";
            this.ucChamp11.codeChampXML = "subventiondinvestissement";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.libLORROZA = "Subventions d\'investissement";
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
            this.label14.Text = "Provisions réglementées";
            // 
            // ucChamp12
            // 
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.White;
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.codeChamp = "B11";
            this.ucChamp12.codeChampXML = "provisionsreglementees";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.libLORROZA = "Provisions réglementées";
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
            this.label15.Text = "Total capitaux propres";
            // 
            // ucChamp13
            // 
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.codeChamp = "TOT_B1=B01+B02+B03+B04+B05+B06+B07+B08+B09+B10+B11";
            this.ucChamp13.codeChampXML = "capitauxpropres.total";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp13.Enabled = false;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.libLORROZA = "Total capitaux propres";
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
            this.label16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label16.Location = new System.Drawing.Point(52, 618);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(860, 16);
            this.label16.TabIndex = 116;
            this.label16.Text = "Provisions";
            // 
            // label17
            // 
            this.label17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label17.Location = new System.Drawing.Point(70, 644);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(700, 16);
            this.label17.TabIndex = 117;
            this.label17.Text = "Provisions pour risques et charges";
            // 
            // ucChamp14
            // 
            this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.White;
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.codeChamp = "B12";
            this.ucChamp14.codeChampXML = "provisionspourrisquesetcharges";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.libLORROZA = "Provisions pour risques et charges";
            this.ucChamp14.Location = new System.Drawing.Point(787, 640);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.Size = new System.Drawing.Size(130, 23);
            this.ucChamp14.TabIndex = 14;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label18
            // 
            this.label18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label18.Location = new System.Drawing.Point(52, 674);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(860, 16);
            this.label18.TabIndex = 118;
            this.label18.Text = "Dettes et comptes de régularisation";
            // 
            // label19
            // 
            this.label19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label19.Location = new System.Drawing.Point(70, 700);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(700, 16);
            this.label19.TabIndex = 119;
            this.label19.Text = "Emprunts et dettes auprès des établissements de crédit";
            // 
            // ucChamp15
            // 
            this.ucChamp15.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.White;
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.codeChamp = "B13";
            this.ucChamp15.codeChampXML = "empruntsetdettesaupresdesetablissementscredit";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.libLORROZA = "Emprunts et dettes auprès des établissements de crédit";
            this.ucChamp15.Location = new System.Drawing.Point(787, 696);
            this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.Size = new System.Drawing.Size(130, 23);
            this.ucChamp15.TabIndex = 15;
            this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label20
            // 
            this.label20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.Location = new System.Drawing.Point(70, 728);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(700, 16);
            this.label20.TabIndex = 120;
            this.label20.Text = "Emprunts auprès des associés";
            // 
            // ucChamp16
            // 
            this.ucChamp16.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.White;
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.codeChamp = "B14";
            this.ucChamp16.codeChampXML = "empruntsaupresdesassocies";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.libLORROZA = "Emprunts auprès des associés";
            this.ucChamp16.Location = new System.Drawing.Point(787, 724);
            this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.Size = new System.Drawing.Size(130, 23);
            this.ucChamp16.TabIndex = 16;
            this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label21
            // 
            this.label21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label21.Location = new System.Drawing.Point(70, 756);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(700, 16);
            this.label21.TabIndex = 121;
            this.label21.Text = "Emprunts et dettes financières divers";
            // 
            // ucChamp17
            // 
            this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.White;
            this.ucChamp17.blancSiZero = true;
            this.ucChamp17.codeChamp = "B15";
            this.ucChamp17.codeChampXML = "empruntsetdettesfinancieresdivers";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.inputLimitedToWidth = false;
            this.ucChamp17.libLORROZA = "Emprunts et dettes financières divers";
            this.ucChamp17.Location = new System.Drawing.Point(787, 752);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.Size = new System.Drawing.Size(130, 23);
            this.ucChamp17.TabIndex = 17;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(70, 784);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(700, 16);
            this.label22.TabIndex = 122;
            this.label22.Text = "Dettes fournisseurs et comptes rattachés";
            // 
            // ucChamp18
            // 
            this.ucChamp18.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.White;
            this.ucChamp18.blancSiZero = true;
            this.ucChamp18.codeChamp = "B16";
            this.ucChamp18.codeChampXML = "dettesfournisseursetcomptesrattaches";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.inputLimitedToWidth = false;
            this.ucChamp18.libLORROZA = "Dettes fournisseurs et comptes rattachés";
            this.ucChamp18.Location = new System.Drawing.Point(787, 780);
            this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp18.Name = "ucChamp18";
            this.ucChamp18.Size = new System.Drawing.Size(130, 23);
            this.ucChamp18.TabIndex = 18;
            this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label23
            // 
            this.label23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label23.Location = new System.Drawing.Point(70, 812);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(700, 16);
            this.label23.TabIndex = 123;
            this.label23.Text = "Dettes fiscales et sociales";
            // 
            // ucChamp19
            // 
            this.ucChamp19.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.White;
            this.ucChamp19.blancSiZero = true;
            this.ucChamp19.codeChamp = "B17";
            this.ucChamp19.codeChampXML = "dettesfiscalesetsociales";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.inputLimitedToWidth = false;
            this.ucChamp19.libLORROZA = "Dettes fiscales et sociales";
            this.ucChamp19.Location = new System.Drawing.Point(787, 808);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.Size = new System.Drawing.Size(130, 23);
            this.ucChamp19.TabIndex = 19;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label24
            // 
            this.label24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label24.Location = new System.Drawing.Point(70, 840);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(700, 16);
            this.label24.TabIndex = 124;
            this.label24.Text = "Dettes sur immobilisations et comptes rattachés";
            // 
            // ucChamp20
            // 
            this.ucChamp20.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.White;
            this.ucChamp20.blancSiZero = true;
            this.ucChamp20.codeChamp = "B18";
            this.ucChamp20.codeChampXML = "dettessurimmobilisationsetcomptesrattaches";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.inputLimitedToWidth = false;
            this.ucChamp20.libLORROZA = "Dettes sur immobilisations et comptes rattachés";
            this.ucChamp20.Location = new System.Drawing.Point(787, 836);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.Size = new System.Drawing.Size(130, 23);
            this.ucChamp20.TabIndex = 20;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label25
            // 
            this.label25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label25.Location = new System.Drawing.Point(70, 868);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(700, 16);
            this.label25.TabIndex = 125;
            this.label25.Text = "Dettes envers les notaires en concours et en participation";
            // 
            // ucChamp21
            // 
            this.ucChamp21.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp21.BackColor = System.Drawing.Color.White;
            this.ucChamp21.blancSiZero = true;
            this.ucChamp21.codeChamp = "B19";
            this.ucChamp21.codeChampXML = "dettesnotairesenconcoursetenparticipation";
            this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp21.inputLimitedToWidth = false;
            this.ucChamp21.libLORROZA = "Dettes envers les notaires en concours et en participation";
            this.ucChamp21.Location = new System.Drawing.Point(787, 864);
            this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp21.Name = "ucChamp21";
            this.ucChamp21.Size = new System.Drawing.Size(130, 23);
            this.ucChamp21.TabIndex = 21;
            this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label26
            // 
            this.label26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label26.Location = new System.Drawing.Point(70, 896);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(700, 16);
            this.label26.TabIndex = 126;
            this.label26.Text = "Autres dettes";
            // 
            // ucChamp22
            // 
            this.ucChamp22.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.White;
            this.ucChamp22.blancSiZero = true;
            this.ucChamp22.codeChamp = "B20";
            this.ucChamp22.codeChampXML = "autresdettes";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.libLORROZA = "Autres dettes";
            this.ucChamp22.Location = new System.Drawing.Point(787, 892);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.Size = new System.Drawing.Size(130, 23);
            this.ucChamp22.TabIndex = 22;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label27
            // 
            this.label27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label27.Location = new System.Drawing.Point(70, 924);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(700, 16);
            this.label27.TabIndex = 127;
            this.label27.Text = "Produits constatés d\'avance";
            // 
            // ucChamp23
            // 
            this.ucChamp23.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.White;
            this.ucChamp23.blancSiZero = true;
            this.ucChamp23.codeChamp = "B21";
            this.ucChamp23.codeChampXML = "produitsconstatesdavance";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.inputLimitedToWidth = false;
            this.ucChamp23.libLORROZA = "Produits constatés d\'avance";
            this.ucChamp23.Location = new System.Drawing.Point(787, 920);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.Size = new System.Drawing.Size(130, 23);
            this.ucChamp23.TabIndex = 23;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label28
            // 
            this.label28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label28.Location = new System.Drawing.Point(70, 952);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(700, 16);
            this.label28.TabIndex = 128;
            this.label28.Text = "Total dettes et comptes de régularisation";
            // 
            // ucChamp24
            // 
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp24.blancSiZero = true;
            this.ucChamp24.codeChamp = "TOT_B3=B13+B14+B15+B16+B17+B18+B19+B20+B21";
            this.ucChamp24.codeChampXML = "dettesetcomptesderegularisation.total";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp24.Enabled = false;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.inputLimitedToWidth = false;
            this.ucChamp24.libLORROZA = "Total dettes et comptes de régularisation";
            this.ucChamp24.Location = new System.Drawing.Point(787, 948);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.Size = new System.Drawing.Size(130, 23);
            this.ucChamp24.TabIndex = 24;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label29
            // 
            this.label29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label29.Location = new System.Drawing.Point(70, 980);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(700, 16);
            this.label29.TabIndex = 129;
            this.label29.Text = "Total général";
            // 
            // ucChamp25
            // 
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp25.blancSiZero = true;
            this.ucChamp25.codeChamp = "TOT_B=B01+B02+B03+B04+B05+B06+B07+B08+B09+B10+B11+B12+B13+B14+B15+B16+B17+B18+B19+B20+B21";
            this.ucChamp25.codeChampXML = "passif.totalgeneral";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp25.Enabled = false;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.inputLimitedToWidth = false;
            this.ucChamp25.libLORROZA = "Total général";
            this.ucChamp25.Location = new System.Drawing.Point(787, 976);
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
            // ucPageCinq
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageCinq";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageCinq_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
