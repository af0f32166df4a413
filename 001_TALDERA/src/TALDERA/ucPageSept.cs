/*
 * Page of volet 7, the operating charges, in the three groups the checks add up from the accounts:
 * 60 to 62, 63, then 64, 65 and 681. The detail lines of each group are typed in and its "autres"
 * line takes the rest of the group's accounts, so each group total is the sum of its accounts; 65
 * and 681 come from the accounts. The pay of notary partners in a SEL (P94) is computed on volet 8
 * and counted in the pay group here. TOT_F2 is read by volet 8; the result from operations is
 * TOT_F1 (volet 6) less TOT_F2.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Builds the volet 7 sheet and keeps it centred. InitializeComponent puts a white bordered
    /// panel holding the header, the labels and forty amount fields inside an outer panel, and the
    /// SizeChanged handler moves that outer panel. Enabled fields take typed amounts under a plain
    /// code such as C01. Disabled fields carry a formula in codeChamp naming the codes they
    /// combine, and those codes, not the control numbers, tie the fields together.
    /// </summary>
    public class ucPageSept : ucPage
    {
        /// <summary>
        /// Disposed in Dispose only when it is not null.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
        /// <summary>
        /// Public, unlike every other control here; it is the 966 by 1492 sheet that holds all
        /// labels and fields.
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
        private ucChamp ucChamp14;
        private System.Windows.Forms.Label label17;
        private ucChamp ucChamp15;
        private System.Windows.Forms.Label label18;
        private ucChamp ucChamp16;
        private System.Windows.Forms.Label label19;
        /// <summary>
        /// Its formula gives the rest of accounts 60 to 62: with NUM60+NUM61+NUM62 = -50000 and C01
        /// to C16 totalling 42000, C17 = 50000 - 42000 = 8000, so the group total is 50000.
        /// </summary>
        private ucChamp ucChamp17;
        private System.Windows.Forms.Label label20;
        private ucChamp ucChamp18;
        private System.Windows.Forms.Label label21;
        private System.Windows.Forms.Label label22;
        /// <summary>
        /// From here the code no longer matches the control number (ucChamp19 carries C18), as
        /// ucChamp18 holds a subtotal; the gap grows to two at ucChamp25 and three at ucChamp37.
        /// </summary>
        private ucChamp ucChamp19;
        private System.Windows.Forms.Label label23;
        private ucChamp ucChamp20;
        private System.Windows.Forms.Label label24;
        private ucChamp ucChamp21;
        private System.Windows.Forms.Label label25;
        private ucChamp ucChamp22;
        private System.Windows.Forms.Label label26;
        private ucChamp ucChamp23;
        private System.Windows.Forms.Label label27;
        private ucChamp ucChamp24;
        private System.Windows.Forms.Label label28;
        private System.Windows.Forms.Label label29;
        private ucChamp ucChamp25;
        private System.Windows.Forms.Label label30;
        private ucChamp ucChamp26;
        private System.Windows.Forms.Label label31;
        private ucChamp ucChamp27;
        private System.Windows.Forms.Label label32;
        private ucChamp ucChamp28;
        private System.Windows.Forms.Label label33;
        private ucChamp ucChamp29;
        private System.Windows.Forms.Label label34;
        /// <summary>
        /// C28 to C32 appear in no formula on this page, so these lines split C27 without being
        /// added to any total.
        /// </summary>
        private ucChamp ucChamp30;
        private System.Windows.Forms.Label label35;
        private ucChamp ucChamp31;
        private System.Windows.Forms.Label label36;
        private ucChamp ucChamp32;
        private System.Windows.Forms.Label label37;
        private ucChamp ucChamp33;
        private System.Windows.Forms.Label label38;
        private ucChamp ucChamp34;
        private System.Windows.Forms.Label label39;
        /// <summary>
        /// Adding NUM64114 back leaves that part of account 64 out of this line.
        /// </summary>
        private ucChamp ucChamp35;
        private System.Windows.Forms.Label label40;
        /// <summary>
        /// P94 has no field on this page but is still added into the subtotal.
        /// </summary>
        private ucChamp ucChamp36;
        private System.Windows.Forms.Label label41;
        private System.Windows.Forms.Label label42;
        private ucChamp ucChamp37;
        private System.Windows.Forms.Label label43;
        private ucChamp ucChamp38;
        private System.Windows.Forms.Label label44;
        /// <summary>
        /// Repeats every term of the three subtotals plus C34 and C35 instead of naming the STOT
        /// codes, so a term added to one subtotal must be added here too.
        /// </summary>
        private ucChamp ucChamp39;
        private System.Windows.Forms.Label label45;
        /// <summary>
        /// With TOT_F1 = 300000 and TOT_F2 = 240000 the result is 60000.
        /// </summary>
        private ucChamp ucChamp40;

        public ucPageSept()
        {
            // Builds the controls and subscribes the SizeChanged handler, so the page cannot be
            // used before this call.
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

        private void ucPageSept_SizeChanged(object sender, EventArgs e)
        {
            // Integer centring less 10: a width of 1200 gives (1200 - 966) / 2 - 10 = 107. When
            // the page is not wider than the panel, the panel sits at 0 and AutoScroll lets it
            // scroll.
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// Layout is suspended while the controls are added and resumed at the end. Fields take
        /// TabIndex 1 to 40 in page order, after the header at 0, and labels take 100 and up.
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
            this.label22 = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.label23 = new System.Windows.Forms.Label();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.label24 = new System.Windows.Forms.Label();
            this.ucChamp21 = new TALDERA.ucChamp();
            this.label25 = new System.Windows.Forms.Label();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.label26 = new System.Windows.Forms.Label();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.label27 = new System.Windows.Forms.Label();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.label28 = new System.Windows.Forms.Label();
            this.label29 = new System.Windows.Forms.Label();
            this.ucChamp25 = new TALDERA.ucChamp();
            this.label30 = new System.Windows.Forms.Label();
            this.ucChamp26 = new TALDERA.ucChamp();
            this.label31 = new System.Windows.Forms.Label();
            this.ucChamp27 = new TALDERA.ucChamp();
            this.label32 = new System.Windows.Forms.Label();
            this.ucChamp28 = new TALDERA.ucChamp();
            this.label33 = new System.Windows.Forms.Label();
            this.ucChamp29 = new TALDERA.ucChamp();
            this.label34 = new System.Windows.Forms.Label();
            this.ucChamp30 = new TALDERA.ucChamp();
            this.label35 = new System.Windows.Forms.Label();
            this.ucChamp31 = new TALDERA.ucChamp();
            this.label36 = new System.Windows.Forms.Label();
            this.ucChamp32 = new TALDERA.ucChamp();
            this.label37 = new System.Windows.Forms.Label();
            this.ucChamp33 = new TALDERA.ucChamp();
            this.label38 = new System.Windows.Forms.Label();
            this.ucChamp34 = new TALDERA.ucChamp();
            this.label39 = new System.Windows.Forms.Label();
            this.ucChamp35 = new TALDERA.ucChamp();
            this.label40 = new System.Windows.Forms.Label();
            this.ucChamp36 = new TALDERA.ucChamp();
            this.label41 = new System.Windows.Forms.Label();
            this.label42 = new System.Windows.Forms.Label();
            this.ucChamp37 = new TALDERA.ucChamp();
            this.label43 = new System.Windows.Forms.Label();
            this.ucChamp38 = new TALDERA.ucChamp();
            this.label44 = new System.Windows.Forms.Label();
            this.ucChamp39 = new TALDERA.ucChamp();
            this.label45 = new System.Windows.Forms.Label();
            this.ucChamp40 = new TALDERA.ucChamp();
            this.panel2.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.panel1);
            this.panel2.Location = new System.Drawing.Point(0, 20);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(966, 1512);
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
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.label23);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.label24);
            this.panel1.Controls.Add(this.ucChamp21);
            this.panel1.Controls.Add(this.label25);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.label26);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.label27);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.label28);
            this.panel1.Controls.Add(this.label29);
            this.panel1.Controls.Add(this.ucChamp25);
            this.panel1.Controls.Add(this.label30);
            this.panel1.Controls.Add(this.ucChamp26);
            this.panel1.Controls.Add(this.label31);
            this.panel1.Controls.Add(this.ucChamp27);
            this.panel1.Controls.Add(this.label32);
            this.panel1.Controls.Add(this.ucChamp28);
            this.panel1.Controls.Add(this.label33);
            this.panel1.Controls.Add(this.ucChamp29);
            this.panel1.Controls.Add(this.label34);
            this.panel1.Controls.Add(this.ucChamp30);
            this.panel1.Controls.Add(this.label35);
            this.panel1.Controls.Add(this.ucChamp31);
            this.panel1.Controls.Add(this.label36);
            this.panel1.Controls.Add(this.ucChamp32);
            this.panel1.Controls.Add(this.label37);
            this.panel1.Controls.Add(this.ucChamp33);
            this.panel1.Controls.Add(this.label38);
            this.panel1.Controls.Add(this.ucChamp34);
            this.panel1.Controls.Add(this.label39);
            this.panel1.Controls.Add(this.ucChamp35);
            this.panel1.Controls.Add(this.label40);
            this.panel1.Controls.Add(this.ucChamp36);
            this.panel1.Controls.Add(this.label41);
            this.panel1.Controls.Add(this.label42);
            this.panel1.Controls.Add(this.ucChamp37);
            this.panel1.Controls.Add(this.label43);
            this.panel1.Controls.Add(this.ucChamp38);
            this.panel1.Controls.Add(this.label44);
            this.panel1.Controls.Add(this.ucChamp39);
            this.panel1.Controls.Add(this.label45);
            this.panel1.Controls.Add(this.ucChamp40);
            this.panel1.Controls.Add(this.ucHeaderFields1);
            this.panel1.ForeColor = System.Drawing.Color.Black;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(966, 1492);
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
            this.label1.Text = "Volet 7 - Charges d\'exploitation";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(52, 226);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(860, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Achats et services extérieurs";
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(70, 252);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(700, 16);
            this.label3.TabIndex = 103;
            this.label3.Text = "Achats et consommations";
            // 
            // ucChamp1
            // 
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.codeChamp = "C01";
            this.ucChamp1.codeChampXML = "achatsetconsommations";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Achats et consommations";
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
            this.label4.Text = "Fournitures de bureau";
            // 
            // ucChamp2
            // 
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.codeChamp = "C02";
            this.ucChamp2.codeChampXML = "fournituresbureau";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.libLORROZA = "Fournitures de bureau";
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
            this.label5.Text = "Sous-traitance";
            // 
            // ucChamp3
            // 
            this.ucChamp3.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.White;
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.codeChamp = "C03";
            this.ucChamp3.codeChampXML = "soustraitance";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.libLORROZA = "Sous-traitance";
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
            this.label6.Text = "Locations, charges immobilières et crédit-bail immobilier";
            // 
            // ucChamp4
            // 
            this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.White;
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.codeChamp = "C04";
            this.ucChamp4.codeChampXML = "locationchargesimmobilieresetcreditbailimmobilier";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.libLORROZA = "Locations, charges immobilières et crédit-bail immobilier";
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
            this.label7.Text = "Location mobilière et leasing";
            // 
            // ucChamp5
            // 
            this.ucChamp5.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.White;
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.codeChamp = "C05";
            this.ucChamp5.codeChampXML = "locationmobiliereetleasing";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.libLORROZA = "Location mobilière et leasing";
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
            this.label8.Text = "Entretien du matériel, du mobilier et maintenance";
            // 
            // ucChamp6
            // 
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.White;
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.codeChamp = "C06";
            this.ucChamp6.codeChampXML = "entretienmaterielmobilieretmaintenance";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.libLORROZA = "Entretien du matériel, du mobilier et maintenance";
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
            this.label9.Text = "Primes d\'assurances";
            // 
            // ucChamp7
            // 
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.White;
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.codeChamp = "C07";
            this.ucChamp7.codeChampXML = "primesdassurances";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.libLORROZA = "Primes d\'assurances";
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
            this.label10.Text = "Etudes, recherches et documentation";
            // 
            // ucChamp8
            // 
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.White;
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.codeChamp = "C08";
            this.ucChamp8.codeChampXML = "etudesrecherchesetdocumentation";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.libLORROZA = "Etudes, recherches et documentation";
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
            this.label11.Text = "Intérim et personnel extérieur à l\'entreprise";
            // 
            // ucChamp9
            // 
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.White;
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.codeChamp = "C09";
            this.ucChamp9.codeChampXML = "interimetpersonnelexterieuralentreprise";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.libLORROZA = "Intérim et personnel extérieur à l\'entreprise";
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
            this.label12.Text = "Rémunérations de tiers et honoraires";
            // 
            // ucChamp10
            // 
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.White;
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.codeChamp = "C10";
            this.ucChamp10.codeChampXML = "remunerationstiersethonoraires";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.libLORROZA = "Rémunérations de tiers et honoraires";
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
            this.label13.Text = "Voyages et déplacements";
            // 
            // ucChamp11
            // 
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.White;
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.codeChamp = "C11";
            this.ucChamp11.codeChampXML = "voyagesetdeplacements";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.libLORROZA = "Voyages et déplacements";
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
            this.label14.Text = "Missions et réceptions";
            // 
            // ucChamp12
            // 
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.White;
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.codeChamp = "C12";
            this.ucChamp12.codeChampXML = "missionsetreceptions";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.libLORROZA = "Missions et réceptions";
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
            this.label15.Text = "Affranchissement et frais postaux divers";
            // 
            // ucChamp13
            // 
            this.ucChamp13.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.White;
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.codeChamp = "C13";
            this.ucChamp13.codeChampXML = "affranchissementetfraispostauxdivers";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.libLORROZA = "Affranchissement et frais postaux divers";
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
            this.label16.Text = "Frais de télécommunication";
            // 
            // ucChamp14
            // 
            this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.White;
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.codeChamp = "C14";
            this.ucChamp14.codeChampXML = "fraistelecommunication";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.libLORROZA = "Frais de télécommunication";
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
            this.label17.Text = "Services bancaires et assimilés";
            // 
            // ucChamp15
            // 
            this.ucChamp15.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.White;
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.codeChamp = "C15";
            this.ucChamp15.codeChampXML = "servicesbancairesetassimiles";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.libLORROZA = "Services bancaires et assimilés";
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
            this.label18.Text = "Cotisations professionnelles obligatoires";
            // 
            // ucChamp16
            // 
            this.ucChamp16.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.White;
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.codeChamp = "C16";
            this.ucChamp16.codeChampXML = "cotisationsprofessionnellesobligatoires";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.libLORROZA = "Cotisations professionnelles obligatoires";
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
            this.label19.Text = "Autres";
            // 
            // ucChamp17
            // 
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = true;
            this.ucChamp17.codeChamp = "C17=-NUM60-NUM61-NUM62-C01-C02-C03-C04-C05-C06-C07-C08-C09-C10-C11-C12-C13-C14-C15-C16";
            this.ucChamp17.codeChampXML = "achatsetservicesexterieurs.autres";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Enabled = false;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.inputLimitedToWidth = false;
            this.ucChamp17.libLORROZA = "Autres";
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
            this.label20.Text = "Total achats et services extérieurs";
            // 
            // ucChamp18
            // 
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp18.blancSiZero = true;
            this.ucChamp18.codeChamp = "STOT_F2_01=C01+C02+C03+C04+C05+C06+C07+C08+C09+C10+C11+C12+C13+C14+C15+C16+C17";
            this.ucChamp18.codeChampXML = "achatsetservicesexterieurs.total";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp18.Enabled = false;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.inputLimitedToWidth = false;
            this.ucChamp18.libLORROZA = "Total achats et services extérieurs";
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
            this.label21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label21.Location = new System.Drawing.Point(52, 758);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(860, 16);
            this.label21.TabIndex = 121;
            this.label21.Text = "Impôts et taxes";
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(70, 784);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(700, 16);
            this.label22.TabIndex = 122;
            this.label22.Text = "Taxe d\'apprentissage";
            // 
            // ucChamp19
            // 
            this.ucChamp19.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.White;
            this.ucChamp19.blancSiZero = true;
            this.ucChamp19.codeChamp = "C18";
            this.ucChamp19.codeChampXML = "taxedapprentissage";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.inputLimitedToWidth = false;
            this.ucChamp19.libLORROZA = "Taxe d\'apprentissage";
            this.ucChamp19.Location = new System.Drawing.Point(787, 780);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.Size = new System.Drawing.Size(130, 23);
            this.ucChamp19.TabIndex = 19;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label23
            // 
            this.label23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label23.Location = new System.Drawing.Point(70, 812);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(700, 16);
            this.label23.TabIndex = 123;
            this.label23.Text = "Participation à la formation professionnelle continue";
            // 
            // ucChamp20
            // 
            this.ucChamp20.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.White;
            this.ucChamp20.blancSiZero = true;
            this.ucChamp20.codeChamp = "C19";
            this.ucChamp20.codeChampXML = "participationalaformationprofessionnellecontinue";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.inputLimitedToWidth = false;
            this.ucChamp20.libLORROZA = "Participation à la formation professionnelle continue";
            this.ucChamp20.Location = new System.Drawing.Point(787, 808);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.Size = new System.Drawing.Size(130, 23);
            this.ucChamp20.TabIndex = 20;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label24
            // 
            this.label24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label24.Location = new System.Drawing.Point(70, 840);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(700, 16);
            this.label24.TabIndex = 124;
            this.label24.Text = "Participation à l\'effort de construction";
            // 
            // ucChamp21
            // 
            this.ucChamp21.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp21.BackColor = System.Drawing.Color.White;
            this.ucChamp21.blancSiZero = true;
            this.ucChamp21.codeChamp = "C20";
            this.ucChamp21.codeChampXML = "participationaleffortconstruction";
            this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp21.inputLimitedToWidth = false;
            this.ucChamp21.libLORROZA = "Participation à l\'effort de construction";
            this.ucChamp21.Location = new System.Drawing.Point(787, 836);
            this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp21.Name = "ucChamp21";
            this.ucChamp21.Size = new System.Drawing.Size(130, 23);
            this.ucChamp21.TabIndex = 21;
            this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label25
            // 
            this.label25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label25.Location = new System.Drawing.Point(70, 868);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(700, 16);
            this.label25.TabIndex = 125;
            this.label25.Text = "Contribution économique territoriale";
            // 
            // ucChamp22
            // 
            this.ucChamp22.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.White;
            this.ucChamp22.blancSiZero = true;
            this.ucChamp22.codeChamp = "C21";
            this.ucChamp22.codeChampXML = "cet";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.libLORROZA = "Contribution économique territoriale";
            this.ucChamp22.Location = new System.Drawing.Point(787, 864);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.Size = new System.Drawing.Size(130, 23);
            this.ucChamp22.TabIndex = 22;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label26
            // 
            this.label26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label26.Location = new System.Drawing.Point(70, 896);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(700, 16);
            this.label26.TabIndex = 126;
            this.label26.Text = "Autres impôts et taxes";
            // 
            // ucChamp23
            // 
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp23.blancSiZero = true;
            this.ucChamp23.codeChamp = "C22=-NUM63-C18-C19-C20-C21";
            this.ucChamp23.codeChampXML = "autresimpotsettaxes";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp23.Enabled = false;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.inputLimitedToWidth = false;
            this.ucChamp23.libLORROZA = "Autres impôts et taxes";
            this.ucChamp23.Location = new System.Drawing.Point(787, 892);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.Size = new System.Drawing.Size(130, 23);
            this.ucChamp23.TabIndex = 23;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label27
            // 
            this.label27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label27.Location = new System.Drawing.Point(70, 924);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(700, 16);
            this.label27.TabIndex = 127;
            this.label27.Text = "Total impôts et taxes";
            // 
            // ucChamp24
            // 
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp24.blancSiZero = true;
            this.ucChamp24.codeChamp = "STOT_F2_02=C18+C19+C20+C21+C22";
            this.ucChamp24.codeChampXML = "impotsettaxes.total";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp24.Enabled = false;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.inputLimitedToWidth = false;
            this.ucChamp24.libLORROZA = "Total impôts et taxes";
            this.ucChamp24.Location = new System.Drawing.Point(787, 920);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.Size = new System.Drawing.Size(130, 23);
            this.ucChamp24.TabIndex = 24;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label28
            // 
            this.label28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label28.Location = new System.Drawing.Point(52, 954);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(860, 16);
            this.label28.TabIndex = 128;
            this.label28.Text = "Rémunérations et charges sociales";
            // 
            // label29
            // 
            this.label29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label29.Location = new System.Drawing.Point(70, 980);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(700, 16);
            this.label29.TabIndex = 129;
            this.label29.Text = "Rémunération du personnel";
            // 
            // ucChamp25
            // 
            this.ucChamp25.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.White;
            this.ucChamp25.blancSiZero = true;
            this.ucChamp25.codeChamp = "C23";
            this.ucChamp25.codeChampXML = "remunerationpersonnel";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.inputLimitedToWidth = false;
            this.ucChamp25.libLORROZA = "Rémunération du personnel";
            this.ucChamp25.Location = new System.Drawing.Point(787, 976);
            this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp25.Name = "ucChamp25";
            this.ucChamp25.Size = new System.Drawing.Size(130, 23);
            this.ucChamp25.TabIndex = 25;
            this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label30
            // 
            this.label30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label30.Location = new System.Drawing.Point(70, 1008);
            this.label30.Name = "label30";
            this.label30.Size = new System.Drawing.Size(700, 16);
            this.label30.TabIndex = 130;
            this.label30.Text = "Rémunération des notaires salariés";
            // 
            // ucChamp26
            // 
            this.ucChamp26.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp26.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp26.BackColor = System.Drawing.Color.White;
            this.ucChamp26.blancSiZero = true;
            this.ucChamp26.codeChamp = "C24";
            this.ucChamp26.codeChampXML = "remunerationdesnotairessalaries";
            this.ucChamp26.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp26.inputLimitedToWidth = false;
            this.ucChamp26.libLORROZA = "Rémunération des notaires salariés";
            this.ucChamp26.Location = new System.Drawing.Point(787, 1004);
            this.ucChamp26.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp26.Name = "ucChamp26";
            this.ucChamp26.Size = new System.Drawing.Size(130, 23);
            this.ucChamp26.TabIndex = 26;
            this.ucChamp26.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp26.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label31
            // 
            this.label31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label31.Location = new System.Drawing.Point(70, 1036);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(700, 16);
            this.label31.TabIndex = 131;
            this.label31.Text = "Charges sociales pour le personnel";
            // 
            // ucChamp27
            // 
            this.ucChamp27.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp27.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp27.BackColor = System.Drawing.Color.White;
            this.ucChamp27.blancSiZero = true;
            this.ucChamp27.codeChamp = "C25";
            this.ucChamp27.codeChampXML = "chargessocialespourlepersonnel";
            this.ucChamp27.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp27.inputLimitedToWidth = false;
            this.ucChamp27.libLORROZA = "Charges sociales pour le personnel";
            this.ucChamp27.Location = new System.Drawing.Point(787, 1032);
            this.ucChamp27.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp27.Name = "ucChamp27";
            this.ucChamp27.Size = new System.Drawing.Size(130, 23);
            this.ucChamp27.TabIndex = 27;
            this.ucChamp27.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp27.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label32
            // 
            this.label32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label32.Location = new System.Drawing.Point(70, 1064);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(700, 16);
            this.label32.TabIndex = 132;
            this.label32.Text = "Cotisations CRPCEN sur émoluments et honoraires";
            // 
            // ucChamp28
            // 
            this.ucChamp28.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp28.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp28.BackColor = System.Drawing.Color.White;
            this.ucChamp28.blancSiZero = true;
            this.ucChamp28.codeChamp = "C26";
            this.ucChamp28.codeChampXML = "cotisationscrpcensuremolumentsethonoraires";
            this.ucChamp28.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp28.inputLimitedToWidth = false;
            this.ucChamp28.libLORROZA = "Cotisations CRPCEN sur émoluments et honoraires";
            this.ucChamp28.Location = new System.Drawing.Point(787, 1060);
            this.ucChamp28.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp28.Name = "ucChamp28";
            this.ucChamp28.Size = new System.Drawing.Size(130, 23);
            this.ucChamp28.TabIndex = 28;
            this.ucChamp28.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp28.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label33
            // 
            this.label33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label33.Location = new System.Drawing.Point(70, 1092);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(700, 16);
            this.label33.TabIndex = 133;
            this.label33.Text = "Cotisations sociales des notaires";
            // 
            // ucChamp29
            // 
            this.ucChamp29.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp29.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp29.BackColor = System.Drawing.Color.White;
            this.ucChamp29.blancSiZero = true;
            this.ucChamp29.codeChamp = "C27";
            this.ucChamp29.codeChampXML = "cotisationssocialesdesnotaires";
            this.ucChamp29.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp29.inputLimitedToWidth = false;
            this.ucChamp29.libLORROZA = "Cotisations sociales des notaires";
            this.ucChamp29.Location = new System.Drawing.Point(787, 1088);
            this.ucChamp29.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp29.Name = "ucChamp29";
            this.ucChamp29.Size = new System.Drawing.Size(130, 23);
            this.ucChamp29.TabIndex = 29;
            this.ucChamp29.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp29.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label34
            // 
            this.label34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label34.Location = new System.Drawing.Point(70, 1120);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(700, 16);
            this.label34.TabIndex = 134;
            this.label34.Text = "    dont retraite";
            // 
            // ucChamp30
            // 
            this.ucChamp30.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp30.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp30.BackColor = System.Drawing.Color.White;
            this.ucChamp30.blancSiZero = true;
            this.ucChamp30.codeChamp = "C28";
            this.ucChamp30.codeChampXML = "retraite";
            this.ucChamp30.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp30.inputLimitedToWidth = false;
            this.ucChamp30.libLORROZA = "    dont retraite";
            this.ucChamp30.Location = new System.Drawing.Point(787, 1116);
            this.ucChamp30.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp30.Name = "ucChamp30";
            this.ucChamp30.Size = new System.Drawing.Size(130, 23);
            this.ucChamp30.TabIndex = 30;
            this.ucChamp30.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp30.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label35
            // 
            this.label35.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label35.Location = new System.Drawing.Point(70, 1148);
            this.label35.Name = "label35";
            this.label35.Size = new System.Drawing.Size(700, 16);
            this.label35.TabIndex = 135;
            this.label35.Text = "    dont maladie";
            // 
            // ucChamp31
            // 
            this.ucChamp31.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp31.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp31.BackColor = System.Drawing.Color.White;
            this.ucChamp31.blancSiZero = true;
            this.ucChamp31.codeChamp = "C29";
            this.ucChamp31.codeChampXML = "maladie";
            this.ucChamp31.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp31.inputLimitedToWidth = false;
            this.ucChamp31.libLORROZA = "    dont maladie";
            this.ucChamp31.Location = new System.Drawing.Point(787, 1144);
            this.ucChamp31.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp31.Name = "ucChamp31";
            this.ucChamp31.Size = new System.Drawing.Size(130, 23);
            this.ucChamp31.TabIndex = 31;
            this.ucChamp31.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp31.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label36
            // 
            this.label36.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label36.Location = new System.Drawing.Point(70, 1176);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(700, 16);
            this.label36.TabIndex = 136;
            this.label36.Text = "    dont allocations familiales";
            // 
            // ucChamp32
            // 
            this.ucChamp32.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp32.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp32.BackColor = System.Drawing.Color.White;
            this.ucChamp32.blancSiZero = true;
            this.ucChamp32.codeChamp = "C30";
            this.ucChamp32.codeChampXML = "allocationsfamiliales";
            this.ucChamp32.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp32.inputLimitedToWidth = false;
            this.ucChamp32.libLORROZA = "    dont allocations familiales";
            this.ucChamp32.Location = new System.Drawing.Point(787, 1172);
            this.ucChamp32.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp32.Name = "ucChamp32";
            this.ucChamp32.Size = new System.Drawing.Size(130, 23);
            this.ucChamp32.TabIndex = 32;
            this.ucChamp32.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp32.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label37
            // 
            this.label37.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label37.Location = new System.Drawing.Point(70, 1204);
            this.label37.Name = "label37";
            this.label37.Size = new System.Drawing.Size(700, 16);
            this.label37.TabIndex = 137;
            this.label37.Text = "    dont CSG déductible";
            // 
            // ucChamp33
            // 
            this.ucChamp33.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp33.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp33.BackColor = System.Drawing.Color.White;
            this.ucChamp33.blancSiZero = true;
            this.ucChamp33.codeChamp = "C31";
            this.ucChamp33.codeChampXML = "csgdeductible";
            this.ucChamp33.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp33.inputLimitedToWidth = false;
            this.ucChamp33.libLORROZA = "    dont CSG déductible";
            this.ucChamp33.Location = new System.Drawing.Point(787, 1200);
            this.ucChamp33.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp33.Name = "ucChamp33";
            this.ucChamp33.Size = new System.Drawing.Size(130, 23);
            this.ucChamp33.TabIndex = 33;
            this.ucChamp33.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp33.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label38
            // 
            this.label38.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label38.Location = new System.Drawing.Point(70, 1232);
            this.label38.Name = "label38";
            this.label38.Size = new System.Drawing.Size(700, 16);
            this.label38.TabIndex = 138;
            this.label38.Text = "    dont autres";
            // 
            // ucChamp34
            // 
            this.ucChamp34.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp34.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp34.BackColor = System.Drawing.Color.White;
            this.ucChamp34.blancSiZero = true;
            this.ucChamp34.codeChamp = "C32";
            this.ucChamp34.codeChampXML = "autres";
            this.ucChamp34.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp34.inputLimitedToWidth = false;
            this.ucChamp34.libLORROZA = "    dont autres";
            this.ucChamp34.Location = new System.Drawing.Point(787, 1228);
            this.ucChamp34.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp34.Name = "ucChamp34";
            this.ucChamp34.Size = new System.Drawing.Size(130, 23);
            this.ucChamp34.TabIndex = 34;
            this.ucChamp34.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp34.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label39
            // 
            this.label39.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label39.Location = new System.Drawing.Point(70, 1260);
            this.label39.Name = "label39";
            this.label39.Size = new System.Drawing.Size(700, 16);
            this.label39.TabIndex = 139;
            this.label39.Text = "Autres charges sociales et de personnel";
            // 
            // ucChamp35
            // 
            this.ucChamp35.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp35.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp35.blancSiZero = true;
            this.ucChamp35.codeChamp = "C33=-NUM64-C23-C24-C25-C26-C27+NUM64114";
            this.ucChamp35.codeChampXML = "autreschargessocialesetpersonnel";
            this.ucChamp35.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp35.Enabled = false;
            this.ucChamp35.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp35.inputLimitedToWidth = false;
            this.ucChamp35.libLORROZA = "Autres charges sociales et de personnel";
            this.ucChamp35.Location = new System.Drawing.Point(787, 1256);
            this.ucChamp35.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp35.Name = "ucChamp35";
            this.ucChamp35.Size = new System.Drawing.Size(130, 23);
            this.ucChamp35.TabIndex = 35;
            this.ucChamp35.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp35.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label40
            // 
            this.label40.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label40.Location = new System.Drawing.Point(70, 1288);
            this.label40.Name = "label40";
            this.label40.Size = new System.Drawing.Size(700, 16);
            this.label40.TabIndex = 140;
            this.label40.Text = "Total rémunérations et charges sociales";
            // 
            // ucChamp36
            // 
            this.ucChamp36.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp36.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp36.blancSiZero = true;
            this.ucChamp36.codeChamp = "STOT_F2_03=C23+C24+C25+C26+C27+P94+C33";
            this.ucChamp36.codeChampXML = "remunerations.total";
            this.ucChamp36.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp36.Enabled = false;
            this.ucChamp36.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp36.inputLimitedToWidth = false;
            this.ucChamp36.libLORROZA = "Total rémunérations et charges sociales";
            this.ucChamp36.Location = new System.Drawing.Point(787, 1284);
            this.ucChamp36.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp36.Name = "ucChamp36";
            this.ucChamp36.Size = new System.Drawing.Size(130, 23);
            this.ucChamp36.TabIndex = 36;
            this.ucChamp36.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp36.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label41
            // 
            this.label41.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label41.Location = new System.Drawing.Point(52, 1318);
            this.label41.Name = "label41";
            this.label41.Size = new System.Drawing.Size(860, 16);
            this.label41.TabIndex = 141;
            this.label41.Text = "Autres charges";
            // 
            // label42
            // 
            this.label42.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label42.Location = new System.Drawing.Point(70, 1344);
            this.label42.Name = "label42";
            this.label42.Size = new System.Drawing.Size(700, 16);
            this.label42.TabIndex = 142;
            this.label42.Text = "Autres charges d\'exploitation";
            // 
            // ucChamp37
            // 
            this.ucChamp37.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp37.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp37.blancSiZero = true;
            this.ucChamp37.codeChamp = "C34=-NUM65";
            this.ucChamp37.codeChampXML = "autreschargesdexploitation";
            this.ucChamp37.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp37.Enabled = false;
            this.ucChamp37.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp37.inputLimitedToWidth = false;
            this.ucChamp37.libLORROZA = "Autres charges d\'exploitation";
            this.ucChamp37.Location = new System.Drawing.Point(787, 1340);
            this.ucChamp37.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp37.Name = "ucChamp37";
            this.ucChamp37.Size = new System.Drawing.Size(130, 23);
            this.ucChamp37.TabIndex = 37;
            this.ucChamp37.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp37.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label43
            // 
            this.label43.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label43.Location = new System.Drawing.Point(70, 1372);
            this.label43.Name = "label43";
            this.label43.Size = new System.Drawing.Size(700, 16);
            this.label43.TabIndex = 143;
            this.label43.Text = "Dotations aux amortissements et aux provisions";
            // 
            // ucChamp38
            // 
            this.ucChamp38.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp38.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp38.blancSiZero = true;
            this.ucChamp38.codeChamp = "C35=-NUM681";
            this.ucChamp38.codeChampXML = "dotationsauxamortissementsetauxprovisions";
            this.ucChamp38.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp38.Enabled = false;
            this.ucChamp38.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp38.inputLimitedToWidth = false;
            this.ucChamp38.libLORROZA = "Dotations aux amortissements et aux provisions";
            this.ucChamp38.Location = new System.Drawing.Point(787, 1368);
            this.ucChamp38.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp38.Name = "ucChamp38";
            this.ucChamp38.Size = new System.Drawing.Size(130, 23);
            this.ucChamp38.TabIndex = 38;
            this.ucChamp38.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp38.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label44
            // 
            this.label44.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label44.Location = new System.Drawing.Point(70, 1400);
            this.label44.Name = "label44";
            this.label44.Size = new System.Drawing.Size(700, 16);
            this.label44.TabIndex = 144;
            this.label44.Text = "Total des charges d\'exploitation";
            // 
            // ucChamp39
            // 
            this.ucChamp39.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp39.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp39.blancSiZero = true;
            this.ucChamp39.codeChamp = "TOT_F2=C01+C02+C03+C04+C05+C06+C07+C08+C09+C10+C11+C12+C13+C14+C15+C16+C17+C18+C19+C20+C21+C22+C23+C24+C25+C26+C27+P94+C33+C34+C35";
            this.ucChamp39.codeChampXML = "chargesdexploitation.total";
            this.ucChamp39.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp39.Enabled = false;
            this.ucChamp39.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp39.inputLimitedToWidth = false;
            this.ucChamp39.libLORROZA = "Total des charges d\'exploitation";
            this.ucChamp39.Location = new System.Drawing.Point(787, 1396);
            this.ucChamp39.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp39.Name = "ucChamp39";
            this.ucChamp39.Size = new System.Drawing.Size(130, 23);
            this.ucChamp39.TabIndex = 39;
            this.ucChamp39.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp39.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label45
            // 
            this.label45.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label45.Location = new System.Drawing.Point(70, 1428);
            this.label45.Name = "label45";
            this.label45.Size = new System.Drawing.Size(700, 16);
            this.label45.TabIndex = 145;
            this.label45.Text = "Résultat d\'exploitation";
            // 
            // ucChamp40
            // 
            this.ucChamp40.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp40.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp40.blancSiZero = true;
            this.ucChamp40.codeChamp = "TOT_F2_R=TOT_F1-TOT_F2";
            this.ucChamp40.codeChampXML = "resultatdexploitation";
            this.ucChamp40.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp40.Enabled = false;
            this.ucChamp40.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp40.inputLimitedToWidth = false;
            this.ucChamp40.libLORROZA = "Résultat d\'exploitation";
            this.ucChamp40.Location = new System.Drawing.Point(787, 1424);
            this.ucChamp40.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp40.Name = "ucChamp40";
            this.ucChamp40.Size = new System.Drawing.Size(130, 23);
            this.ucChamp40.TabIndex = 40;
            this.ucChamp40.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp40.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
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
            // ucPageSept
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageSept";
            this.Size = new System.Drawing.Size(966, 1532);
            this.SizeChanged += new System.EventHandler(this.ucPageSept_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
