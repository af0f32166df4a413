/*
 * Page of volet 4, the assets side of the balance sheet: for each line the gross value and the
 * depreciation are typed in and the net value is their difference; totals add up the lines of
 * each group and of the whole side, funds held for third parties being deducted from the current
 * assets as the checks count them. The three "dont" amounts at the bottom are typed in.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Lays out volet 4 as a white bordered sheet inside a centring panel on a grey scrolling
    /// background. Each balance-sheet line has a typed gross field (code ending B), a typed
    /// depreciation field (ending A) and a disabled net field whose codeChamp carries its formula
    /// after "=". Totals are disabled fields with TOT_ codes built the same way, on a darker
    /// background. The class's own code only recentres the sheet when it is resized.
    /// </summary>
    public class ucPageQuatre : ucPage
    {
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
        public System.Windows.Forms.Panel panel1;
        private ucHeaderFields ucHeaderFields1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label6;
        /// <summary>
        /// Fields come in threes per line, in the order gross, depreciation, net: ucChamp1 to
        /// ucChamp30 cover lines A01 to A10, ucChamp31 to 33 their totals, ucChamp34 to 66 lines
        /// A11 to A21, ucChamp67 to 69 their totals, ucChamp70 to 72 line A22, and ucChamp73 to 75
        /// the general total.
        /// </summary>
        private ucChamp ucChamp1;
        private ucChamp ucChamp2;
        private ucChamp ucChamp3;
        private System.Windows.Forms.Label label7;
        private ucChamp ucChamp4;
        private ucChamp ucChamp5;
        private ucChamp ucChamp6;
        private System.Windows.Forms.Label label8;
        private ucChamp ucChamp7;
        private ucChamp ucChamp8;
        private ucChamp ucChamp9;
        private System.Windows.Forms.Label label9;
        private ucChamp ucChamp10;
        private ucChamp ucChamp11;
        private ucChamp ucChamp12;
        private System.Windows.Forms.Label label10;
        private ucChamp ucChamp13;
        private ucChamp ucChamp14;
        private ucChamp ucChamp15;
        private System.Windows.Forms.Label label11;
        private ucChamp ucChamp16;
        private ucChamp ucChamp17;
        private ucChamp ucChamp18;
        private System.Windows.Forms.Label label12;
        private ucChamp ucChamp19;
        private ucChamp ucChamp20;
        private ucChamp ucChamp21;
        private System.Windows.Forms.Label label13;
        private ucChamp ucChamp22;
        private ucChamp ucChamp23;
        private ucChamp ucChamp24;
        private System.Windows.Forms.Label label14;
        private ucChamp ucChamp25;
        private ucChamp ucChamp26;
        private ucChamp ucChamp27;
        private System.Windows.Forms.Label label15;
        private ucChamp ucChamp28;
        private ucChamp ucChamp29;
        private ucChamp ucChamp30;
        private System.Windows.Forms.Label label16;
        private ucChamp ucChamp31;
        private ucChamp ucChamp32;
        private ucChamp ucChamp33;
        private System.Windows.Forms.Label label17;
        private System.Windows.Forms.Label label18;
        private ucChamp ucChamp34;
        private ucChamp ucChamp35;
        private ucChamp ucChamp36;
        private System.Windows.Forms.Label label19;
        private ucChamp ucChamp37;
        private ucChamp ucChamp38;
        private ucChamp ucChamp39;
        private System.Windows.Forms.Label label20;
        private ucChamp ucChamp40;
        private ucChamp ucChamp41;
        private ucChamp ucChamp42;
        private System.Windows.Forms.Label label21;
        private ucChamp ucChamp43;
        private ucChamp ucChamp44;
        private ucChamp ucChamp45;
        private System.Windows.Forms.Label label22;
        private ucChamp ucChamp46;
        private ucChamp ucChamp47;
        private ucChamp ucChamp48;
        private System.Windows.Forms.Label label23;
        private ucChamp ucChamp49;
        private ucChamp ucChamp50;
        private ucChamp ucChamp51;
        private System.Windows.Forms.Label label24;
        private ucChamp ucChamp52;
        private ucChamp ucChamp53;
        private ucChamp ucChamp54;
        private System.Windows.Forms.Label label25;
        private ucChamp ucChamp55;
        private ucChamp ucChamp56;
        private ucChamp ucChamp57;
        private System.Windows.Forms.Label label26;
        private ucChamp ucChamp58;
        private ucChamp ucChamp59;
        private ucChamp ucChamp60;
        private System.Windows.Forms.Label label27;
        private ucChamp ucChamp61;
        private ucChamp ucChamp62;
        private ucChamp ucChamp63;
        private System.Windows.Forms.Label label28;
        private ucChamp ucChamp64;
        private ucChamp ucChamp65;
        private ucChamp ucChamp66;
        private System.Windows.Forms.Label label29;
        private ucChamp ucChamp67;
        private ucChamp ucChamp68;
        private ucChamp ucChamp69;
        private System.Windows.Forms.Label label30;
        private ucChamp ucChamp70;
        private ucChamp ucChamp71;
        private ucChamp ucChamp72;
        private System.Windows.Forms.Label label31;
        private ucChamp ucChamp73;
        private ucChamp ucChamp74;
        private ucChamp ucChamp75;
        private System.Windows.Forms.Label label32;
        /// <summary>
        /// ucChamp76 to ucChamp78 (A23 to A25) have a typed field in the net column only and appear
        /// in no total formula.
        /// </summary>
        private ucChamp ucChamp76;
        private System.Windows.Forms.Label label33;
        private ucChamp ucChamp77;
        private System.Windows.Forms.Label label34;
        private ucChamp ucChamp78;

        public ucPageQuatre()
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
        /// Same centring as the other pages: a page 1000 pixels wide gives (1000 - 966) / 2 - 10 =
        /// 7, and a narrower page pins the sheet at 0.
        /// </summary>
        private void ucPageQuatre_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        #region Code généré par le Concepteur de composants

        /// <summary>
        /// A03N=A03B-A03A gives 700 for a gross of 1000 and a depreciation of 300. The
        /// current-assets totals subtract the A19 line, so A11B 1000, A18B 5000 and A19B 2000 give
        /// TOT_A2B 4000. A22 belongs to neither subtotal but is in the general total, so TOT_AB
        /// equals TOT_A1B + TOT_A2B + A22B. A new line has to be added to its subtotal and to all
        /// three general-total formulas.
        /// </summary>
        private void InitializeComponent()
        {
            this.panel2 = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label1 = new System.Windows.Forms.Label();
            this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.ucChamp3 = new TALDERA.ucChamp();
            this.label7 = new System.Windows.Forms.Label();
            this.ucChamp4 = new TALDERA.ucChamp();
            this.ucChamp5 = new TALDERA.ucChamp();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.label8 = new System.Windows.Forms.Label();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.label9 = new System.Windows.Forms.Label();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.label10 = new System.Windows.Forms.Label();
            this.ucChamp13 = new TALDERA.ucChamp();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.ucChamp15 = new TALDERA.ucChamp();
            this.label11 = new System.Windows.Forms.Label();
            this.ucChamp16 = new TALDERA.ucChamp();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.ucChamp18 = new TALDERA.ucChamp();
            this.label12 = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.ucChamp21 = new TALDERA.ucChamp();
            this.label13 = new System.Windows.Forms.Label();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.label14 = new System.Windows.Forms.Label();
            this.ucChamp25 = new TALDERA.ucChamp();
            this.ucChamp26 = new TALDERA.ucChamp();
            this.ucChamp27 = new TALDERA.ucChamp();
            this.label15 = new System.Windows.Forms.Label();
            this.ucChamp28 = new TALDERA.ucChamp();
            this.ucChamp29 = new TALDERA.ucChamp();
            this.ucChamp30 = new TALDERA.ucChamp();
            this.label16 = new System.Windows.Forms.Label();
            this.ucChamp31 = new TALDERA.ucChamp();
            this.ucChamp32 = new TALDERA.ucChamp();
            this.ucChamp33 = new TALDERA.ucChamp();
            this.label17 = new System.Windows.Forms.Label();
            this.label18 = new System.Windows.Forms.Label();
            this.ucChamp34 = new TALDERA.ucChamp();
            this.ucChamp35 = new TALDERA.ucChamp();
            this.ucChamp36 = new TALDERA.ucChamp();
            this.label19 = new System.Windows.Forms.Label();
            this.ucChamp37 = new TALDERA.ucChamp();
            this.ucChamp38 = new TALDERA.ucChamp();
            this.ucChamp39 = new TALDERA.ucChamp();
            this.label20 = new System.Windows.Forms.Label();
            this.ucChamp40 = new TALDERA.ucChamp();
            this.ucChamp41 = new TALDERA.ucChamp();
            this.ucChamp42 = new TALDERA.ucChamp();
            this.label21 = new System.Windows.Forms.Label();
            this.ucChamp43 = new TALDERA.ucChamp();
            this.ucChamp44 = new TALDERA.ucChamp();
            this.ucChamp45 = new TALDERA.ucChamp();
            this.label22 = new System.Windows.Forms.Label();
            this.ucChamp46 = new TALDERA.ucChamp();
            this.ucChamp47 = new TALDERA.ucChamp();
            this.ucChamp48 = new TALDERA.ucChamp();
            this.label23 = new System.Windows.Forms.Label();
            this.ucChamp49 = new TALDERA.ucChamp();
            this.ucChamp50 = new TALDERA.ucChamp();
            this.ucChamp51 = new TALDERA.ucChamp();
            this.label24 = new System.Windows.Forms.Label();
            this.ucChamp52 = new TALDERA.ucChamp();
            this.ucChamp53 = new TALDERA.ucChamp();
            this.ucChamp54 = new TALDERA.ucChamp();
            this.label25 = new System.Windows.Forms.Label();
            this.ucChamp55 = new TALDERA.ucChamp();
            this.ucChamp56 = new TALDERA.ucChamp();
            this.ucChamp57 = new TALDERA.ucChamp();
            this.label26 = new System.Windows.Forms.Label();
            this.ucChamp58 = new TALDERA.ucChamp();
            this.ucChamp59 = new TALDERA.ucChamp();
            this.ucChamp60 = new TALDERA.ucChamp();
            this.label27 = new System.Windows.Forms.Label();
            this.ucChamp61 = new TALDERA.ucChamp();
            this.ucChamp62 = new TALDERA.ucChamp();
            this.ucChamp63 = new TALDERA.ucChamp();
            this.label28 = new System.Windows.Forms.Label();
            this.ucChamp64 = new TALDERA.ucChamp();
            this.ucChamp65 = new TALDERA.ucChamp();
            this.ucChamp66 = new TALDERA.ucChamp();
            this.label29 = new System.Windows.Forms.Label();
            this.ucChamp67 = new TALDERA.ucChamp();
            this.ucChamp68 = new TALDERA.ucChamp();
            this.ucChamp69 = new TALDERA.ucChamp();
            this.label30 = new System.Windows.Forms.Label();
            this.ucChamp70 = new TALDERA.ucChamp();
            this.ucChamp71 = new TALDERA.ucChamp();
            this.ucChamp72 = new TALDERA.ucChamp();
            this.label31 = new System.Windows.Forms.Label();
            this.ucChamp73 = new TALDERA.ucChamp();
            this.ucChamp74 = new TALDERA.ucChamp();
            this.ucChamp75 = new TALDERA.ucChamp();
            this.label32 = new System.Windows.Forms.Label();
            this.ucChamp76 = new TALDERA.ucChamp();
            this.label33 = new System.Windows.Forms.Label();
            this.ucChamp77 = new TALDERA.ucChamp();
            this.label34 = new System.Windows.Forms.Label();
            this.ucChamp78 = new TALDERA.ucChamp();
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
            this.panel1.Controls.Add(this.label4);
            this.panel1.Controls.Add(this.label5);
            this.panel1.Controls.Add(this.label6);
            this.panel1.Controls.Add(this.ucChamp1);
            this.panel1.Controls.Add(this.ucChamp2);
            this.panel1.Controls.Add(this.ucChamp3);
            this.panel1.Controls.Add(this.label7);
            this.panel1.Controls.Add(this.ucChamp4);
            this.panel1.Controls.Add(this.ucChamp5);
            this.panel1.Controls.Add(this.ucChamp6);
            this.panel1.Controls.Add(this.label8);
            this.panel1.Controls.Add(this.ucChamp7);
            this.panel1.Controls.Add(this.ucChamp8);
            this.panel1.Controls.Add(this.ucChamp9);
            this.panel1.Controls.Add(this.label9);
            this.panel1.Controls.Add(this.ucChamp10);
            this.panel1.Controls.Add(this.ucChamp11);
            this.panel1.Controls.Add(this.ucChamp12);
            this.panel1.Controls.Add(this.label10);
            this.panel1.Controls.Add(this.ucChamp13);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.label11);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.ucChamp17);
            this.panel1.Controls.Add(this.ucChamp18);
            this.panel1.Controls.Add(this.label12);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.ucChamp21);
            this.panel1.Controls.Add(this.label13);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.label14);
            this.panel1.Controls.Add(this.ucChamp25);
            this.panel1.Controls.Add(this.ucChamp26);
            this.panel1.Controls.Add(this.ucChamp27);
            this.panel1.Controls.Add(this.label15);
            this.panel1.Controls.Add(this.ucChamp28);
            this.panel1.Controls.Add(this.ucChamp29);
            this.panel1.Controls.Add(this.ucChamp30);
            this.panel1.Controls.Add(this.label16);
            this.panel1.Controls.Add(this.ucChamp31);
            this.panel1.Controls.Add(this.ucChamp32);
            this.panel1.Controls.Add(this.ucChamp33);
            this.panel1.Controls.Add(this.label17);
            this.panel1.Controls.Add(this.label18);
            this.panel1.Controls.Add(this.ucChamp34);
            this.panel1.Controls.Add(this.ucChamp35);
            this.panel1.Controls.Add(this.ucChamp36);
            this.panel1.Controls.Add(this.label19);
            this.panel1.Controls.Add(this.ucChamp37);
            this.panel1.Controls.Add(this.ucChamp38);
            this.panel1.Controls.Add(this.ucChamp39);
            this.panel1.Controls.Add(this.label20);
            this.panel1.Controls.Add(this.ucChamp40);
            this.panel1.Controls.Add(this.ucChamp41);
            this.panel1.Controls.Add(this.ucChamp42);
            this.panel1.Controls.Add(this.label21);
            this.panel1.Controls.Add(this.ucChamp43);
            this.panel1.Controls.Add(this.ucChamp44);
            this.panel1.Controls.Add(this.ucChamp45);
            this.panel1.Controls.Add(this.label22);
            this.panel1.Controls.Add(this.ucChamp46);
            this.panel1.Controls.Add(this.ucChamp47);
            this.panel1.Controls.Add(this.ucChamp48);
            this.panel1.Controls.Add(this.label23);
            this.panel1.Controls.Add(this.ucChamp49);
            this.panel1.Controls.Add(this.ucChamp50);
            this.panel1.Controls.Add(this.ucChamp51);
            this.panel1.Controls.Add(this.label24);
            this.panel1.Controls.Add(this.ucChamp52);
            this.panel1.Controls.Add(this.ucChamp53);
            this.panel1.Controls.Add(this.ucChamp54);
            this.panel1.Controls.Add(this.label25);
            this.panel1.Controls.Add(this.ucChamp55);
            this.panel1.Controls.Add(this.ucChamp56);
            this.panel1.Controls.Add(this.ucChamp57);
            this.panel1.Controls.Add(this.label26);
            this.panel1.Controls.Add(this.ucChamp58);
            this.panel1.Controls.Add(this.ucChamp59);
            this.panel1.Controls.Add(this.ucChamp60);
            this.panel1.Controls.Add(this.label27);
            this.panel1.Controls.Add(this.ucChamp61);
            this.panel1.Controls.Add(this.ucChamp62);
            this.panel1.Controls.Add(this.ucChamp63);
            this.panel1.Controls.Add(this.label28);
            this.panel1.Controls.Add(this.ucChamp64);
            this.panel1.Controls.Add(this.ucChamp65);
            this.panel1.Controls.Add(this.ucChamp66);
            this.panel1.Controls.Add(this.label29);
            this.panel1.Controls.Add(this.ucChamp67);
            this.panel1.Controls.Add(this.ucChamp68);
            this.panel1.Controls.Add(this.ucChamp69);
            this.panel1.Controls.Add(this.label30);
            this.panel1.Controls.Add(this.ucChamp70);
            this.panel1.Controls.Add(this.ucChamp71);
            this.panel1.Controls.Add(this.ucChamp72);
            this.panel1.Controls.Add(this.label31);
            this.panel1.Controls.Add(this.ucChamp73);
            this.panel1.Controls.Add(this.ucChamp74);
            this.panel1.Controls.Add(this.ucChamp75);
            this.panel1.Controls.Add(this.label32);
            this.panel1.Controls.Add(this.ucChamp76);
            this.panel1.Controls.Add(this.label33);
            this.panel1.Controls.Add(this.ucChamp77);
            this.panel1.Controls.Add(this.label34);
            this.panel1.Controls.Add(this.ucChamp78);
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
            this.label1.Text = "Volet 4 - Bilan : actif";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(527, 220);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(130, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Brut";
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(657, 220);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(130, 28);
            this.label3.TabIndex = 103;
            this.label3.Text = "Amortissements / provisions";
            // 
            // label4
            // 
            this.label4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.Location = new System.Drawing.Point(787, 220);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(130, 16);
            this.label4.TabIndex = 104;
            this.label4.Text = "Net";
            // 
            // label5
            // 
            this.label5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(52, 260);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(860, 16);
            this.label5.TabIndex = 105;
            this.label5.Text = "Actif immobilisé";
            // 
            // label6
            // 
            this.label6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.Location = new System.Drawing.Point(70, 286);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(450, 16);
            this.label6.TabIndex = 106;
            this.label6.Text = "Capital souscrit non appelé";
            // 
            // ucChamp1
            // 
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.codeChamp = "A01B";
            this.ucChamp1.codeChampXML = "capitalsouscritnonappele.brut";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Capital souscrit non appelé";
            this.ucChamp1.Location = new System.Drawing.Point(527, 282);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.Size = new System.Drawing.Size(130, 23);
            this.ucChamp1.TabIndex = 1;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp2
            // 
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.codeChamp = "A01A";
            this.ucChamp2.codeChampXML = "capitalsouscritnonappele.ammortis";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.libLORROZA = "Capital souscrit non appelé";
            this.ucChamp2.Location = new System.Drawing.Point(657, 282);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.Size = new System.Drawing.Size(130, 23);
            this.ucChamp2.TabIndex = 2;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp3
            // 
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.codeChamp = "A01N=A01B-A01A";
            this.ucChamp3.codeChampXML = "capitalsouscritnonappele.net";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp3.Enabled = false;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.libLORROZA = "Capital souscrit non appelé";
            this.ucChamp3.Location = new System.Drawing.Point(787, 282);
            this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.Size = new System.Drawing.Size(130, 23);
            this.ucChamp3.TabIndex = 3;
            this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label7
            // 
            this.label7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label7.Location = new System.Drawing.Point(70, 314);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(450, 16);
            this.label7.TabIndex = 107;
            this.label7.Text = "Immobilisations incorporelles";
            // 
            // ucChamp4
            // 
            this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.White;
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.codeChamp = "A02B";
            this.ucChamp4.codeChampXML = "immobilisationsincorporelles.brut";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.libLORROZA = "Immobilisations incorporelles";
            this.ucChamp4.Location = new System.Drawing.Point(527, 310);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.Size = new System.Drawing.Size(130, 23);
            this.ucChamp4.TabIndex = 4;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp5
            // 
            this.ucChamp5.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.White;
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.codeChamp = "A02A";
            this.ucChamp5.codeChampXML = "immobilisationsincorporelles.ammortis";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.libLORROZA = "Immobilisations incorporelles";
            this.ucChamp5.Location = new System.Drawing.Point(657, 310);
            this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.Size = new System.Drawing.Size(130, 23);
            this.ucChamp5.TabIndex = 5;
            this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp6
            // 
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.codeChamp = "A02N=A02B-A02A";
            this.ucChamp6.codeChampXML = "immobilisationsincorporelles.net";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Enabled = false;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.libLORROZA = "Immobilisations incorporelles";
            this.ucChamp6.Location = new System.Drawing.Point(787, 310);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.Size = new System.Drawing.Size(130, 23);
            this.ucChamp6.TabIndex = 6;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label8
            // 
            this.label8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label8.Location = new System.Drawing.Point(70, 342);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(450, 16);
            this.label8.TabIndex = 108;
            this.label8.Text = "Terrains";
            // 
            // ucChamp7
            // 
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.White;
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.codeChamp = "A03B";
            this.ucChamp7.codeChampXML = "terrains.brut";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.libLORROZA = "Terrains";
            this.ucChamp7.Location = new System.Drawing.Point(527, 338);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.Size = new System.Drawing.Size(130, 23);
            this.ucChamp7.TabIndex = 7;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp8
            // 
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.White;
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.codeChamp = "A03A";
            this.ucChamp8.codeChampXML = "terrains.ammortis";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.libLORROZA = "Terrains";
            this.ucChamp8.Location = new System.Drawing.Point(657, 338);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.Size = new System.Drawing.Size(130, 23);
            this.ucChamp8.TabIndex = 8;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp9
            // 
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.codeChamp = "A03N=A03B-A03A";
            this.ucChamp9.codeChampXML = "terrains.net";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Enabled = false;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.libLORROZA = "Terrains";
            this.ucChamp9.Location = new System.Drawing.Point(787, 338);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.Size = new System.Drawing.Size(130, 23);
            this.ucChamp9.TabIndex = 9;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label9
            // 
            this.label9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label9.Location = new System.Drawing.Point(70, 370);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(450, 16);
            this.label9.TabIndex = 109;
            this.label9.Text = "Constructions";
            // 
            // ucChamp10
            // 
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.White;
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.codeChamp = "A04B";
            this.ucChamp10.codeChampXML = "constructions.brut";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.libLORROZA = "Constructions";
            this.ucChamp10.Location = new System.Drawing.Point(527, 366);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.Size = new System.Drawing.Size(130, 23);
            this.ucChamp10.TabIndex = 10;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp11
            // 
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.White;
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.codeChamp = "A04A";
            this.ucChamp11.codeChampXML = "constructions.ammortis";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.libLORROZA = "Constructions";
            this.ucChamp11.Location = new System.Drawing.Point(657, 366);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.Size = new System.Drawing.Size(130, 23);
            this.ucChamp11.TabIndex = 11;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp12
            // 
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.codeChamp = "A04N=A04B-A04A";
            this.ucChamp12.codeChampXML = "constructions.net";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp12.Enabled = false;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.libLORROZA = "Constructions";
            this.ucChamp12.Location = new System.Drawing.Point(787, 366);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.Size = new System.Drawing.Size(130, 23);
            this.ucChamp12.TabIndex = 12;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label10
            // 
            this.label10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label10.Location = new System.Drawing.Point(70, 398);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(450, 16);
            this.label10.TabIndex = 110;
            this.label10.Text = "Installations, agencements, aménagements";
            // 
            // ucChamp13
            // 
            this.ucChamp13.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.White;
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.codeChamp = "A05B";
            this.ucChamp13.codeChampXML = "installationsagencementsamenagements.brut";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.libLORROZA = "Installations, agencements, aménagements";
            this.ucChamp13.Location = new System.Drawing.Point(527, 394);
            this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.Size = new System.Drawing.Size(130, 23);
            this.ucChamp13.TabIndex = 13;
            this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp14
            // 
            this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.White;
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.codeChamp = "A05A";
            this.ucChamp14.codeChampXML = "installationsagencementsamenagements.ammortis";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.libLORROZA = "Installations, agencements, aménagements";
            this.ucChamp14.Location = new System.Drawing.Point(657, 394);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.Size = new System.Drawing.Size(130, 23);
            this.ucChamp14.TabIndex = 14;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp15
            // 
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.codeChamp = "A05N=A05B-A05A";
            this.ucChamp15.codeChampXML = "installationsagencementsamenagements.net";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp15.Enabled = false;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.libLORROZA = "Installations, agencements, aménagements";
            this.ucChamp15.Location = new System.Drawing.Point(787, 394);
            this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.Size = new System.Drawing.Size(130, 23);
            this.ucChamp15.TabIndex = 15;
            this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label11
            // 
            this.label11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label11.Location = new System.Drawing.Point(70, 426);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(450, 16);
            this.label11.TabIndex = 111;
            this.label11.Text = "Matériel de transport";
            // 
            // ucChamp16
            // 
            this.ucChamp16.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.White;
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.codeChamp = "A06B";
            this.ucChamp16.codeChampXML = "materieltransport.brut";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.libLORROZA = "Matériel de transport";
            this.ucChamp16.Location = new System.Drawing.Point(527, 422);
            this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.Size = new System.Drawing.Size(130, 23);
            this.ucChamp16.TabIndex = 16;
            this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp17
            // 
            this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.White;
            this.ucChamp17.blancSiZero = true;
            this.ucChamp17.codeChamp = "A06A";
            this.ucChamp17.codeChampXML = "materieltransport.ammortis";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.inputLimitedToWidth = false;
            this.ucChamp17.libLORROZA = "Matériel de transport";
            this.ucChamp17.Location = new System.Drawing.Point(657, 422);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.Size = new System.Drawing.Size(130, 23);
            this.ucChamp17.TabIndex = 17;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp18
            // 
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp18.blancSiZero = true;
            this.ucChamp18.codeChamp = "A06N=A06B-A06A";
            this.ucChamp18.codeChampXML = "materieltransport.net";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp18.Enabled = false;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.inputLimitedToWidth = false;
            this.ucChamp18.libLORROZA = "Matériel de transport";
            this.ucChamp18.Location = new System.Drawing.Point(787, 422);
            this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp18.Name = "ucChamp18";
            this.ucChamp18.Size = new System.Drawing.Size(130, 23);
            this.ucChamp18.TabIndex = 18;
            this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label12
            // 
            this.label12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label12.Location = new System.Drawing.Point(70, 454);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(450, 16);
            this.label12.TabIndex = 112;
            this.label12.Text = "Matériel de bureau et matériel informatique";
            // 
            // ucChamp19
            // 
            this.ucChamp19.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.White;
            this.ucChamp19.blancSiZero = true;
            this.ucChamp19.codeChamp = "A07B";
            this.ucChamp19.codeChampXML = "materielbureauetmaterielinformatique.brut";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.inputLimitedToWidth = false;
            this.ucChamp19.libLORROZA = "Matériel de bureau et matériel informatique";
            this.ucChamp19.Location = new System.Drawing.Point(527, 450);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.Size = new System.Drawing.Size(130, 23);
            this.ucChamp19.TabIndex = 19;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp20
            // 
            this.ucChamp20.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.White;
            this.ucChamp20.blancSiZero = true;
            this.ucChamp20.codeChamp = "A07A";
            this.ucChamp20.codeChampXML = "materielbureauetmaterielinformatique.ammortis";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.inputLimitedToWidth = false;
            this.ucChamp20.libLORROZA = "Matériel de bureau et matériel informatique";
            this.ucChamp20.Location = new System.Drawing.Point(657, 450);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.Size = new System.Drawing.Size(130, 23);
            this.ucChamp20.TabIndex = 20;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp21
            // 
            this.ucChamp21.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp21.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp21.blancSiZero = true;
            this.ucChamp21.codeChamp = "A07N=A07B-A07A";
            this.ucChamp21.codeChampXML = "materielbureauetmaterielinformatique.net";
            this.ucChamp21.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp21.Enabled = false;
            this.ucChamp21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp21.inputLimitedToWidth = false;
            this.ucChamp21.libLORROZA = "Matériel de bureau et matériel informatique";
            this.ucChamp21.Location = new System.Drawing.Point(787, 450);
            this.ucChamp21.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp21.Name = "ucChamp21";
            this.ucChamp21.Size = new System.Drawing.Size(130, 23);
            this.ucChamp21.TabIndex = 21;
            this.ucChamp21.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp21.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label13
            // 
            this.label13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label13.Location = new System.Drawing.Point(70, 482);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(450, 16);
            this.label13.TabIndex = 113;
            this.label13.Text = "Mobilier de bureau";
            // 
            // ucChamp22
            // 
            this.ucChamp22.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.White;
            this.ucChamp22.blancSiZero = true;
            this.ucChamp22.codeChamp = "A08B";
            this.ucChamp22.codeChampXML = "mobilierbureau.brut";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.libLORROZA = "Mobilier de bureau";
            this.ucChamp22.Location = new System.Drawing.Point(527, 478);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.Size = new System.Drawing.Size(130, 23);
            this.ucChamp22.TabIndex = 22;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp23
            // 
            this.ucChamp23.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.White;
            this.ucChamp23.blancSiZero = true;
            this.ucChamp23.codeChamp = "A08A";
            this.ucChamp23.codeChampXML = "mobilierbureau.ammortis";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.inputLimitedToWidth = false;
            this.ucChamp23.libLORROZA = "Mobilier de bureau";
            this.ucChamp23.Location = new System.Drawing.Point(657, 478);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.Size = new System.Drawing.Size(130, 23);
            this.ucChamp23.TabIndex = 23;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp24
            // 
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp24.blancSiZero = true;
            this.ucChamp24.codeChamp = "A08N=A08B-A08A";
            this.ucChamp24.codeChampXML = "mobilierbureau.net";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp24.Enabled = false;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.inputLimitedToWidth = false;
            this.ucChamp24.libLORROZA = "Mobilier de bureau";
            this.ucChamp24.Location = new System.Drawing.Point(787, 478);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.Size = new System.Drawing.Size(130, 23);
            this.ucChamp24.TabIndex = 24;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label14
            // 
            this.label14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label14.Location = new System.Drawing.Point(70, 510);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(450, 16);
            this.label14.TabIndex = 114;
            this.label14.Text = "Immobilisations corporelles en cours";
            // 
            // ucChamp25
            // 
            this.ucChamp25.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.White;
            this.ucChamp25.blancSiZero = true;
            this.ucChamp25.codeChamp = "A09B";
            this.ucChamp25.codeChampXML = "immobilisationscorporellesencours.brut";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.inputLimitedToWidth = false;
            this.ucChamp25.libLORROZA = "Immobilisations corporelles en cours";
            this.ucChamp25.Location = new System.Drawing.Point(527, 506);
            this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp25.Name = "ucChamp25";
            this.ucChamp25.Size = new System.Drawing.Size(130, 23);
            this.ucChamp25.TabIndex = 25;
            this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp26
            // 
            this.ucChamp26.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp26.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp26.BackColor = System.Drawing.Color.White;
            this.ucChamp26.blancSiZero = true;
            this.ucChamp26.codeChamp = "A09A";
            this.ucChamp26.codeChampXML = "immobilisationscorporellesencours.ammortis";
            this.ucChamp26.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp26.inputLimitedToWidth = false;
            this.ucChamp26.libLORROZA = "Immobilisations corporelles en cours";
            this.ucChamp26.Location = new System.Drawing.Point(657, 506);
            this.ucChamp26.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp26.Name = "ucChamp26";
            this.ucChamp26.Size = new System.Drawing.Size(130, 23);
            this.ucChamp26.TabIndex = 26;
            this.ucChamp26.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp26.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp27
            // 
            this.ucChamp27.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp27.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp27.blancSiZero = true;
            this.ucChamp27.codeChamp = "A09N=A09B-A09A";
            this.ucChamp27.codeChampXML = "immobilisationscorporellesencours.net";
            this.ucChamp27.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp27.Enabled = false;
            this.ucChamp27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp27.inputLimitedToWidth = false;
            this.ucChamp27.libLORROZA = "Immobilisations corporelles en cours";
            this.ucChamp27.Location = new System.Drawing.Point(787, 506);
            this.ucChamp27.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp27.Name = "ucChamp27";
            this.ucChamp27.Size = new System.Drawing.Size(130, 23);
            this.ucChamp27.TabIndex = 27;
            this.ucChamp27.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp27.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label15
            // 
            this.label15.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label15.Location = new System.Drawing.Point(70, 538);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(450, 16);
            this.label15.TabIndex = 115;
            this.label15.Text = "Immobilisations financières";
            // 
            // ucChamp28
            // 
            this.ucChamp28.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp28.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp28.BackColor = System.Drawing.Color.White;
            this.ucChamp28.blancSiZero = true;
            this.ucChamp28.codeChamp = "A10B";
            this.ucChamp28.codeChampXML = "immobilisationfinancieres.brut";
            this.ucChamp28.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp28.inputLimitedToWidth = false;
            this.ucChamp28.libLORROZA = "Immobilisations financières";
            this.ucChamp28.Location = new System.Drawing.Point(527, 534);
            this.ucChamp28.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp28.Name = "ucChamp28";
            this.ucChamp28.Size = new System.Drawing.Size(130, 23);
            this.ucChamp28.TabIndex = 28;
            this.ucChamp28.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp28.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp29
            // 
            this.ucChamp29.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp29.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp29.BackColor = System.Drawing.Color.White;
            this.ucChamp29.blancSiZero = true;
            this.ucChamp29.codeChamp = "A10A";
            this.ucChamp29.codeChampXML = "immobilisationfinancieres.ammortis";
            this.ucChamp29.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp29.inputLimitedToWidth = false;
            this.ucChamp29.libLORROZA = "Immobilisations financières";
            this.ucChamp29.Location = new System.Drawing.Point(657, 534);
            this.ucChamp29.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp29.Name = "ucChamp29";
            this.ucChamp29.Size = new System.Drawing.Size(130, 23);
            this.ucChamp29.TabIndex = 29;
            this.ucChamp29.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp29.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp30
            // 
            this.ucChamp30.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp30.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp30.blancSiZero = true;
            this.ucChamp30.codeChamp = "A10N=A10B-A10A";
            this.ucChamp30.codeChampXML = "immobilisationfinancieres.net";
            this.ucChamp30.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp30.Enabled = false;
            this.ucChamp30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp30.inputLimitedToWidth = false;
            this.ucChamp30.libLORROZA = "Immobilisations financières";
            this.ucChamp30.Location = new System.Drawing.Point(787, 534);
            this.ucChamp30.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp30.Name = "ucChamp30";
            this.ucChamp30.Size = new System.Drawing.Size(130, 23);
            this.ucChamp30.TabIndex = 30;
            this.ucChamp30.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp30.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label16
            // 
            this.label16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label16.Location = new System.Drawing.Point(70, 566);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(450, 16);
            this.label16.TabIndex = 116;
            this.label16.Text = "Total actif immobilisé";
            // 
            // ucChamp31
            // 
            this.ucChamp31.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp31.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp31.blancSiZero = true;
            this.ucChamp31.codeChamp = "TOT_A1B=A01B+A02B+A03B+A04B+A05B+A06B+A07B+A08B+A09B+A10B";
            this.ucChamp31.codeChampXML = "actifimmobilise.total.brut";
            this.ucChamp31.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp31.Enabled = false;
            this.ucChamp31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp31.inputLimitedToWidth = false;
            this.ucChamp31.libLORROZA = "Total actif immobilisé";
            this.ucChamp31.Location = new System.Drawing.Point(527, 562);
            this.ucChamp31.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp31.Name = "ucChamp31";
            this.ucChamp31.Size = new System.Drawing.Size(130, 23);
            this.ucChamp31.TabIndex = 31;
            this.ucChamp31.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp31.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp32
            // 
            this.ucChamp32.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp32.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp32.blancSiZero = true;
            this.ucChamp32.codeChamp = "TOT_A1A=A01A+A02A+A03A+A04A+A05A+A06A+A07A+A08A+A09A+A10A";
            this.ucChamp32.codeChampXML = "actifimmobilise.total.ammortis";
            this.ucChamp32.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp32.Enabled = false;
            this.ucChamp32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp32.inputLimitedToWidth = false;
            this.ucChamp32.libLORROZA = "Total actif immobilisé";
            this.ucChamp32.Location = new System.Drawing.Point(657, 562);
            this.ucChamp32.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp32.Name = "ucChamp32";
            this.ucChamp32.Size = new System.Drawing.Size(130, 23);
            this.ucChamp32.TabIndex = 32;
            this.ucChamp32.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp32.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp33
            // 
            this.ucChamp33.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp33.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp33.blancSiZero = true;
            this.ucChamp33.codeChamp = "TOT_A1N=A01N+A02N+A03N+A04N+A05N+A06N+A07N+A08N+A09N+A10N";
            this.ucChamp33.codeChampXML = "actifimmobilise.total.net";
            this.ucChamp33.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp33.Enabled = false;
            this.ucChamp33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp33.inputLimitedToWidth = false;
            this.ucChamp33.libLORROZA = "Total actif immobilisé";
            this.ucChamp33.Location = new System.Drawing.Point(787, 562);
            this.ucChamp33.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp33.Name = "ucChamp33";
            this.ucChamp33.Size = new System.Drawing.Size(130, 23);
            this.ucChamp33.TabIndex = 33;
            this.ucChamp33.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp33.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label17
            // 
            this.label17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label17.Location = new System.Drawing.Point(52, 596);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(860, 16);
            this.label17.TabIndex = 117;
            this.label17.Text = "Actif circulant et comptes de régularisation";
            // 
            // label18
            // 
            this.label18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label18.Location = new System.Drawing.Point(70, 622);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(450, 16);
            this.label18.TabIndex = 118;
            this.label18.Text = "Stocks et en-cours";
            // 
            // ucChamp34
            // 
            this.ucChamp34.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp34.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp34.BackColor = System.Drawing.Color.White;
            this.ucChamp34.blancSiZero = true;
            this.ucChamp34.codeChamp = "A11B";
            this.ucChamp34.codeChampXML = "stocksetencours.brut";
            this.ucChamp34.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp34.inputLimitedToWidth = false;
            this.ucChamp34.libLORROZA = "Stocks et en-cours";
            this.ucChamp34.Location = new System.Drawing.Point(527, 618);
            this.ucChamp34.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp34.Name = "ucChamp34";
            this.ucChamp34.Size = new System.Drawing.Size(130, 23);
            this.ucChamp34.TabIndex = 34;
            this.ucChamp34.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp34.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp35
            // 
            this.ucChamp35.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp35.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp35.BackColor = System.Drawing.Color.White;
            this.ucChamp35.blancSiZero = true;
            this.ucChamp35.codeChamp = "A11A";
            this.ucChamp35.codeChampXML = "stocksetencours.ammortis";
            this.ucChamp35.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp35.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp35.inputLimitedToWidth = false;
            this.ucChamp35.libLORROZA = "Stocks et en-cours";
            this.ucChamp35.Location = new System.Drawing.Point(657, 618);
            this.ucChamp35.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp35.Name = "ucChamp35";
            this.ucChamp35.Size = new System.Drawing.Size(130, 23);
            this.ucChamp35.TabIndex = 35;
            this.ucChamp35.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp35.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp36
            // 
            this.ucChamp36.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp36.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp36.blancSiZero = true;
            this.ucChamp36.codeChamp = "A11N=A11B-A11A";
            this.ucChamp36.codeChampXML = "stocksetencours.net";
            this.ucChamp36.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp36.Enabled = false;
            this.ucChamp36.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp36.inputLimitedToWidth = false;
            this.ucChamp36.libLORROZA = "Stocks et en-cours";
            this.ucChamp36.Location = new System.Drawing.Point(787, 618);
            this.ucChamp36.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp36.Name = "ucChamp36";
            this.ucChamp36.Size = new System.Drawing.Size(130, 23);
            this.ucChamp36.TabIndex = 36;
            this.ucChamp36.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp36.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label19
            // 
            this.label19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label19.Location = new System.Drawing.Point(70, 650);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(450, 16);
            this.label19.TabIndex = 119;
            this.label19.Text = "Avances et acomptes versés sur commandes";
            // 
            // ucChamp37
            // 
            this.ucChamp37.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp37.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp37.BackColor = System.Drawing.Color.White;
            this.ucChamp37.blancSiZero = true;
            this.ucChamp37.codeChamp = "A12B";
            this.ucChamp37.codeChampXML = "avancesetacomptesversessurcommandes.brut";
            this.ucChamp37.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp37.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp37.inputLimitedToWidth = false;
            this.ucChamp37.libLORROZA = "Avances et acomptes versés sur commandes";
            this.ucChamp37.Location = new System.Drawing.Point(527, 646);
            this.ucChamp37.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp37.Name = "ucChamp37";
            this.ucChamp37.Size = new System.Drawing.Size(130, 23);
            this.ucChamp37.TabIndex = 37;
            this.ucChamp37.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp37.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp38
            // 
            this.ucChamp38.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp38.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp38.BackColor = System.Drawing.Color.White;
            this.ucChamp38.blancSiZero = true;
            this.ucChamp38.codeChamp = "A12A";
            this.ucChamp38.codeChampXML = "avancesetacomptesversessurcommandes.ammortis";
            this.ucChamp38.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp38.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp38.inputLimitedToWidth = false;
            this.ucChamp38.libLORROZA = "Avances et acomptes versés sur commandes";
            this.ucChamp38.Location = new System.Drawing.Point(657, 646);
            this.ucChamp38.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp38.Name = "ucChamp38";
            this.ucChamp38.Size = new System.Drawing.Size(130, 23);
            this.ucChamp38.TabIndex = 38;
            this.ucChamp38.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp38.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp39
            // 
            this.ucChamp39.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp39.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp39.blancSiZero = true;
            this.ucChamp39.codeChamp = "A12N=A12B-A12A";
            this.ucChamp39.codeChampXML = "avancesetacomptesversessurcommandes.net";
            this.ucChamp39.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp39.Enabled = false;
            this.ucChamp39.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp39.inputLimitedToWidth = false;
            this.ucChamp39.libLORROZA = "Avances et acomptes versés sur commandes";
            this.ucChamp39.Location = new System.Drawing.Point(787, 646);
            this.ucChamp39.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp39.Name = "ucChamp39";
            this.ucChamp39.Size = new System.Drawing.Size(130, 23);
            this.ucChamp39.TabIndex = 39;
            this.ucChamp39.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp39.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label20
            // 
            this.label20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label20.Location = new System.Drawing.Point(70, 678);
            this.label20.Name = "label20";
            this.label20.Size = new System.Drawing.Size(450, 16);
            this.label20.TabIndex = 120;
            this.label20.Text = "Créances clients et comptes rattachés";
            // 
            // ucChamp40
            // 
            this.ucChamp40.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp40.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp40.BackColor = System.Drawing.Color.White;
            this.ucChamp40.blancSiZero = true;
            this.ucChamp40.codeChamp = "A13B";
            this.ucChamp40.codeChampXML = "creancesclientetcomptesrattaches.brut";
            this.ucChamp40.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp40.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp40.inputLimitedToWidth = false;
            this.ucChamp40.libLORROZA = "Créances clients et comptes rattachés";
            this.ucChamp40.Location = new System.Drawing.Point(527, 674);
            this.ucChamp40.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp40.Name = "ucChamp40";
            this.ucChamp40.Size = new System.Drawing.Size(130, 23);
            this.ucChamp40.TabIndex = 40;
            this.ucChamp40.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp40.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp41
            // 
            this.ucChamp41.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp41.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp41.BackColor = System.Drawing.Color.White;
            this.ucChamp41.blancSiZero = true;
            this.ucChamp41.codeChamp = "A13A";
            this.ucChamp41.codeChampXML = "creancesclientetcomptesrattaches.ammortis";
            this.ucChamp41.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp41.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp41.inputLimitedToWidth = false;
            this.ucChamp41.libLORROZA = "Créances clients et comptes rattachés";
            this.ucChamp41.Location = new System.Drawing.Point(657, 674);
            this.ucChamp41.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp41.Name = "ucChamp41";
            this.ucChamp41.Size = new System.Drawing.Size(130, 23);
            this.ucChamp41.TabIndex = 41;
            this.ucChamp41.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp41.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp42
            // 
            this.ucChamp42.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp42.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp42.blancSiZero = true;
            this.ucChamp42.codeChamp = "A13N=A13B-A13A";
            this.ucChamp42.codeChampXML = "creancesclientetcomptesrattaches.net";
            this.ucChamp42.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp42.Enabled = false;
            this.ucChamp42.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp42.inputLimitedToWidth = false;
            this.ucChamp42.libLORROZA = "Créances clients et comptes rattachés";
            this.ucChamp42.Location = new System.Drawing.Point(787, 674);
            this.ucChamp42.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp42.Name = "ucChamp42";
            this.ucChamp42.Size = new System.Drawing.Size(130, 23);
            this.ucChamp42.TabIndex = 42;
            this.ucChamp42.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp42.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label21
            // 
            this.label21.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label21.Location = new System.Drawing.Point(70, 706);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(450, 16);
            this.label21.TabIndex = 121;
            this.label21.Text = "Créances sur notaires en concours et en participation";
            // 
            // ucChamp43
            // 
            this.ucChamp43.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp43.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp43.BackColor = System.Drawing.Color.White;
            this.ucChamp43.blancSiZero = true;
            this.ucChamp43.codeChamp = "A14B";
            this.ucChamp43.codeChampXML = "creancesnotairesenconcoursetenparticipation.brut";
            this.ucChamp43.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp43.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp43.inputLimitedToWidth = false;
            this.ucChamp43.libLORROZA = "Créances sur notaires en concours et en participation";
            this.ucChamp43.Location = new System.Drawing.Point(527, 702);
            this.ucChamp43.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp43.Name = "ucChamp43";
            this.ucChamp43.Size = new System.Drawing.Size(130, 23);
            this.ucChamp43.TabIndex = 43;
            this.ucChamp43.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp43.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp44
            // 
            this.ucChamp44.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp44.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp44.BackColor = System.Drawing.Color.White;
            this.ucChamp44.blancSiZero = true;
            this.ucChamp44.codeChamp = "A14A";
            this.ucChamp44.codeChampXML = "creancesnotairesenconcoursetenparticipation.ammortis";
            this.ucChamp44.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp44.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp44.inputLimitedToWidth = false;
            this.ucChamp44.libLORROZA = "Créances sur notaires en concours et en participation";
            this.ucChamp44.Location = new System.Drawing.Point(657, 702);
            this.ucChamp44.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp44.Name = "ucChamp44";
            this.ucChamp44.Size = new System.Drawing.Size(130, 23);
            this.ucChamp44.TabIndex = 44;
            this.ucChamp44.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp44.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp45
            // 
            this.ucChamp45.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp45.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp45.blancSiZero = true;
            this.ucChamp45.codeChamp = "A14N=A14B-A14A";
            this.ucChamp45.codeChampXML = "creancesnotairesenconcoursetenparticipation.net";
            this.ucChamp45.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp45.Enabled = false;
            this.ucChamp45.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp45.inputLimitedToWidth = false;
            this.ucChamp45.libLORROZA = "Créances sur notaires en concours et en participation";
            this.ucChamp45.Location = new System.Drawing.Point(787, 702);
            this.ucChamp45.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp45.Name = "ucChamp45";
            this.ucChamp45.Size = new System.Drawing.Size(130, 23);
            this.ucChamp45.TabIndex = 45;
            this.ucChamp45.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp45.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label22
            // 
            this.label22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label22.Location = new System.Drawing.Point(70, 734);
            this.label22.Name = "label22";
            this.label22.Size = new System.Drawing.Size(450, 16);
            this.label22.TabIndex = 122;
            this.label22.Text = "Autres créances";
            // 
            // ucChamp46
            // 
            this.ucChamp46.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp46.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp46.BackColor = System.Drawing.Color.White;
            this.ucChamp46.blancSiZero = true;
            this.ucChamp46.codeChamp = "A15B";
            this.ucChamp46.codeChampXML = "autrescreances.brut";
            this.ucChamp46.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp46.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp46.inputLimitedToWidth = false;
            this.ucChamp46.libLORROZA = "Autres créances";
            this.ucChamp46.Location = new System.Drawing.Point(527, 730);
            this.ucChamp46.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp46.Name = "ucChamp46";
            this.ucChamp46.Size = new System.Drawing.Size(130, 23);
            this.ucChamp46.TabIndex = 46;
            this.ucChamp46.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp46.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp47
            // 
            this.ucChamp47.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp47.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp47.BackColor = System.Drawing.Color.White;
            this.ucChamp47.blancSiZero = true;
            this.ucChamp47.codeChamp = "A15A";
            this.ucChamp47.codeChampXML = "autrescreances.ammortis";
            this.ucChamp47.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp47.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp47.inputLimitedToWidth = false;
            this.ucChamp47.libLORROZA = "Autres créances";
            this.ucChamp47.Location = new System.Drawing.Point(657, 730);
            this.ucChamp47.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp47.Name = "ucChamp47";
            this.ucChamp47.Size = new System.Drawing.Size(130, 23);
            this.ucChamp47.TabIndex = 47;
            this.ucChamp47.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp47.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp48
            // 
            this.ucChamp48.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp48.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp48.blancSiZero = true;
            this.ucChamp48.codeChamp = "A15N=A15B-A15A";
            this.ucChamp48.codeChampXML = "autrescreances.net";
            this.ucChamp48.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp48.Enabled = false;
            this.ucChamp48.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp48.inputLimitedToWidth = false;
            this.ucChamp48.libLORROZA = "Autres créances";
            this.ucChamp48.Location = new System.Drawing.Point(787, 730);
            this.ucChamp48.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp48.Name = "ucChamp48";
            this.ucChamp48.Size = new System.Drawing.Size(130, 23);
            this.ucChamp48.TabIndex = 48;
            this.ucChamp48.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp48.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label23
            // 
            this.label23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label23.Location = new System.Drawing.Point(70, 762);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(450, 16);
            this.label23.TabIndex = 123;
            this.label23.Text = "Capital souscrit appelé non versé";
            // 
            // ucChamp49
            // 
            this.ucChamp49.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp49.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp49.BackColor = System.Drawing.Color.White;
            this.ucChamp49.blancSiZero = true;
            this.ucChamp49.codeChamp = "A16B";
            this.ucChamp49.codeChampXML = "capitalsouscritappelenonverse.brut";
            this.ucChamp49.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp49.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp49.inputLimitedToWidth = false;
            this.ucChamp49.libLORROZA = "Capital souscrit appelé non versé";
            this.ucChamp49.Location = new System.Drawing.Point(527, 758);
            this.ucChamp49.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp49.Name = "ucChamp49";
            this.ucChamp49.Size = new System.Drawing.Size(130, 23);
            this.ucChamp49.TabIndex = 49;
            this.ucChamp49.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp49.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp50
            // 
            this.ucChamp50.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp50.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp50.BackColor = System.Drawing.Color.White;
            this.ucChamp50.blancSiZero = true;
            this.ucChamp50.codeChamp = "A16A";
            this.ucChamp50.codeChampXML = "capitalsouscritappelenonverse.ammortis";
            this.ucChamp50.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp50.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp50.inputLimitedToWidth = false;
            this.ucChamp50.libLORROZA = "Capital souscrit appelé non versé";
            this.ucChamp50.Location = new System.Drawing.Point(657, 758);
            this.ucChamp50.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp50.Name = "ucChamp50";
            this.ucChamp50.Size = new System.Drawing.Size(130, 23);
            this.ucChamp50.TabIndex = 50;
            this.ucChamp50.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp50.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp51
            // 
            this.ucChamp51.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp51.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp51.blancSiZero = true;
            this.ucChamp51.codeChamp = "A16N=A16B-A16A";
            this.ucChamp51.codeChampXML = "capitalsouscritappelenonverse.net";
            this.ucChamp51.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp51.Enabled = false;
            this.ucChamp51.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp51.inputLimitedToWidth = false;
            this.ucChamp51.libLORROZA = "Capital souscrit appelé non versé";
            this.ucChamp51.Location = new System.Drawing.Point(787, 758);
            this.ucChamp51.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp51.Name = "ucChamp51";
            this.ucChamp51.Size = new System.Drawing.Size(130, 23);
            this.ucChamp51.TabIndex = 51;
            this.ucChamp51.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp51.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label24
            // 
            this.label24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label24.Location = new System.Drawing.Point(70, 790);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(450, 16);
            this.label24.TabIndex = 124;
            this.label24.Text = "Valeurs mobilières de placement";
            // 
            // ucChamp52
            // 
            this.ucChamp52.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp52.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp52.BackColor = System.Drawing.Color.White;
            this.ucChamp52.blancSiZero = true;
            this.ucChamp52.codeChamp = "A17B";
            this.ucChamp52.codeChampXML = "valeursmobilieresplacement.brut";
            this.ucChamp52.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp52.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp52.inputLimitedToWidth = false;
            this.ucChamp52.libLORROZA = "Valeurs mobilières de placement";
            this.ucChamp52.Location = new System.Drawing.Point(527, 786);
            this.ucChamp52.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp52.Name = "ucChamp52";
            this.ucChamp52.Size = new System.Drawing.Size(130, 23);
            this.ucChamp52.TabIndex = 52;
            this.ucChamp52.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp52.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp53
            // 
            this.ucChamp53.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp53.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp53.BackColor = System.Drawing.Color.White;
            this.ucChamp53.blancSiZero = true;
            this.ucChamp53.codeChamp = "A17A";
            this.ucChamp53.codeChampXML = "valeursmobilieresplacement.ammortis";
            this.ucChamp53.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp53.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp53.inputLimitedToWidth = false;
            this.ucChamp53.libLORROZA = "Valeurs mobilières de placement";
            this.ucChamp53.Location = new System.Drawing.Point(657, 786);
            this.ucChamp53.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp53.Name = "ucChamp53";
            this.ucChamp53.Size = new System.Drawing.Size(130, 23);
            this.ucChamp53.TabIndex = 53;
            this.ucChamp53.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp53.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp54
            // 
            this.ucChamp54.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp54.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp54.blancSiZero = true;
            this.ucChamp54.codeChamp = "A17N=A17B-A17A";
            this.ucChamp54.codeChampXML = "valeursmobilieresplacement.net";
            this.ucChamp54.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp54.Enabled = false;
            this.ucChamp54.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp54.inputLimitedToWidth = false;
            this.ucChamp54.libLORROZA = "Valeurs mobilières de placement";
            this.ucChamp54.Location = new System.Drawing.Point(787, 786);
            this.ucChamp54.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp54.Name = "ucChamp54";
            this.ucChamp54.Size = new System.Drawing.Size(130, 23);
            this.ucChamp54.TabIndex = 54;
            this.ucChamp54.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp54.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label25
            // 
            this.label25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label25.Location = new System.Drawing.Point(70, 818);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(450, 16);
            this.label25.TabIndex = 125;
            this.label25.Text = "Disponibilités - établissements dépositaires autorisés";
            // 
            // ucChamp55
            // 
            this.ucChamp55.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp55.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp55.BackColor = System.Drawing.Color.White;
            this.ucChamp55.blancSiZero = true;
            this.ucChamp55.codeChamp = "A18B";
            this.ucChamp55.codeChampXML = "etablissementsdepositairesautorises.brut";
            this.ucChamp55.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp55.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp55.inputLimitedToWidth = false;
            this.ucChamp55.libLORROZA = "Disponibilités - établissements dépositaires autorisés";
            this.ucChamp55.Location = new System.Drawing.Point(527, 814);
            this.ucChamp55.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp55.Name = "ucChamp55";
            this.ucChamp55.Size = new System.Drawing.Size(130, 23);
            this.ucChamp55.TabIndex = 55;
            this.ucChamp55.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp55.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp56
            // 
            this.ucChamp56.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp56.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp56.BackColor = System.Drawing.Color.White;
            this.ucChamp56.blancSiZero = true;
            this.ucChamp56.codeChamp = "A18A";
            this.ucChamp56.codeChampXML = "etablissementsdepositairesautorises.ammortis";
            this.ucChamp56.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp56.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp56.inputLimitedToWidth = false;
            this.ucChamp56.libLORROZA = "Disponibilités - établissements dépositaires autorisés";
            this.ucChamp56.Location = new System.Drawing.Point(657, 814);
            this.ucChamp56.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp56.Name = "ucChamp56";
            this.ucChamp56.Size = new System.Drawing.Size(130, 23);
            this.ucChamp56.TabIndex = 56;
            this.ucChamp56.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp56.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp57
            // 
            this.ucChamp57.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp57.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp57.blancSiZero = true;
            this.ucChamp57.codeChamp = "A18N=A18B-A18A";
            this.ucChamp57.codeChampXML = "etablissementsdepositairesautorises.net";
            this.ucChamp57.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp57.Enabled = false;
            this.ucChamp57.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp57.inputLimitedToWidth = false;
            this.ucChamp57.libLORROZA = "Disponibilités - établissements dépositaires autorisés";
            this.ucChamp57.Location = new System.Drawing.Point(787, 814);
            this.ucChamp57.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp57.Name = "ucChamp57";
            this.ucChamp57.Size = new System.Drawing.Size(130, 23);
            this.ucChamp57.TabIndex = 57;
            this.ucChamp57.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp57.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label26
            // 
            this.label26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label26.Location = new System.Drawing.Point(70, 846);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(450, 16);
            this.label26.TabIndex = 126;
            this.label26.Text = "Disponibilités - fonds détenus pour le compte de tiers";
            // 
            // ucChamp58
            // 
            this.ucChamp58.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp58.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp58.BackColor = System.Drawing.Color.White;
            this.ucChamp58.blancSiZero = true;
            this.ucChamp58.codeChamp = "A19B";
            this.ucChamp58.codeChampXML = "fondsdetenuspourcomptetiers.brut";
            this.ucChamp58.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp58.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp58.inputLimitedToWidth = false;
            this.ucChamp58.libLORROZA = "Disponibilités - fonds détenus pour le compte de tiers";
            this.ucChamp58.Location = new System.Drawing.Point(527, 842);
            this.ucChamp58.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp58.Name = "ucChamp58";
            this.ucChamp58.Size = new System.Drawing.Size(130, 23);
            this.ucChamp58.TabIndex = 58;
            this.ucChamp58.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp58.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp59
            // 
            this.ucChamp59.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp59.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp59.BackColor = System.Drawing.Color.White;
            this.ucChamp59.blancSiZero = true;
            this.ucChamp59.codeChamp = "A19A";
            this.ucChamp59.codeChampXML = "fondsdetenuspourcomptetiers.ammortis";
            this.ucChamp59.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp59.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp59.inputLimitedToWidth = false;
            this.ucChamp59.libLORROZA = "Disponibilités - fonds détenus pour le compte de tiers";
            this.ucChamp59.Location = new System.Drawing.Point(657, 842);
            this.ucChamp59.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp59.Name = "ucChamp59";
            this.ucChamp59.Size = new System.Drawing.Size(130, 23);
            this.ucChamp59.TabIndex = 59;
            this.ucChamp59.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp59.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp60
            // 
            this.ucChamp60.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp60.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp60.blancSiZero = true;
            this.ucChamp60.codeChamp = "A19N=A19B-A19A";
            this.ucChamp60.codeChampXML = "fondsdetenuspourcomptetiers.net";
            this.ucChamp60.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp60.Enabled = false;
            this.ucChamp60.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp60.inputLimitedToWidth = false;
            this.ucChamp60.libLORROZA = "Disponibilités - fonds détenus pour le compte de tiers";
            this.ucChamp60.Location = new System.Drawing.Point(787, 842);
            this.ucChamp60.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp60.Name = "ucChamp60";
            this.ucChamp60.Size = new System.Drawing.Size(130, 23);
            this.ucChamp60.TabIndex = 60;
            this.ucChamp60.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp60.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label27
            // 
            this.label27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label27.Location = new System.Drawing.Point(70, 874);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(450, 16);
            this.label27.TabIndex = 127;
            this.label27.Text = "Autres disponibilités";
            // 
            // ucChamp61
            // 
            this.ucChamp61.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp61.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp61.BackColor = System.Drawing.Color.White;
            this.ucChamp61.blancSiZero = true;
            this.ucChamp61.codeChamp = "A20B";
            this.ucChamp61.codeChampXML = "autresdisponibilites.brut";
            this.ucChamp61.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp61.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp61.inputLimitedToWidth = false;
            this.ucChamp61.libLORROZA = "Autres disponibilités";
            this.ucChamp61.Location = new System.Drawing.Point(527, 870);
            this.ucChamp61.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp61.Name = "ucChamp61";
            this.ucChamp61.Size = new System.Drawing.Size(130, 23);
            this.ucChamp61.TabIndex = 61;
            this.ucChamp61.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp61.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp62
            // 
            this.ucChamp62.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp62.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp62.BackColor = System.Drawing.Color.White;
            this.ucChamp62.blancSiZero = true;
            this.ucChamp62.codeChamp = "A20A";
            this.ucChamp62.codeChampXML = "autresdisponibilites.ammortis";
            this.ucChamp62.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp62.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp62.inputLimitedToWidth = false;
            this.ucChamp62.libLORROZA = "Autres disponibilités";
            this.ucChamp62.Location = new System.Drawing.Point(657, 870);
            this.ucChamp62.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp62.Name = "ucChamp62";
            this.ucChamp62.Size = new System.Drawing.Size(130, 23);
            this.ucChamp62.TabIndex = 62;
            this.ucChamp62.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp62.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp63
            // 
            this.ucChamp63.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp63.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp63.blancSiZero = true;
            this.ucChamp63.codeChamp = "A20N=A20B-A20A";
            this.ucChamp63.codeChampXML = "autresdisponibilites.net";
            this.ucChamp63.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp63.Enabled = false;
            this.ucChamp63.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp63.inputLimitedToWidth = false;
            this.ucChamp63.libLORROZA = "Autres disponibilités";
            this.ucChamp63.Location = new System.Drawing.Point(787, 870);
            this.ucChamp63.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp63.Name = "ucChamp63";
            this.ucChamp63.Size = new System.Drawing.Size(130, 23);
            this.ucChamp63.TabIndex = 63;
            this.ucChamp63.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp63.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label28
            // 
            this.label28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label28.Location = new System.Drawing.Point(70, 902);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(450, 16);
            this.label28.TabIndex = 128;
            this.label28.Text = "Charges constatées d\'avance";
            // 
            // ucChamp64
            // 
            this.ucChamp64.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp64.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp64.BackColor = System.Drawing.Color.White;
            this.ucChamp64.blancSiZero = true;
            this.ucChamp64.codeChamp = "A21B";
            this.ucChamp64.codeChampXML = "chargesconstateesdavance.brut";
            this.ucChamp64.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp64.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp64.inputLimitedToWidth = false;
            this.ucChamp64.libLORROZA = "Charges constatées d\'avance";
            this.ucChamp64.Location = new System.Drawing.Point(527, 898);
            this.ucChamp64.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp64.Name = "ucChamp64";
            this.ucChamp64.Size = new System.Drawing.Size(130, 23);
            this.ucChamp64.TabIndex = 64;
            this.ucChamp64.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp64.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp65
            // 
            this.ucChamp65.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp65.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp65.BackColor = System.Drawing.Color.White;
            this.ucChamp65.blancSiZero = true;
            this.ucChamp65.codeChamp = "A21A";
            this.ucChamp65.codeChampXML = "chargesconstateesdavance.ammortis";
            this.ucChamp65.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp65.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp65.inputLimitedToWidth = false;
            this.ucChamp65.libLORROZA = "Charges constatées d\'avance";
            this.ucChamp65.Location = new System.Drawing.Point(657, 898);
            this.ucChamp65.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp65.Name = "ucChamp65";
            this.ucChamp65.Size = new System.Drawing.Size(130, 23);
            this.ucChamp65.TabIndex = 65;
            this.ucChamp65.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp65.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp66
            // 
            this.ucChamp66.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp66.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp66.blancSiZero = true;
            this.ucChamp66.codeChamp = "A21N=A21B-A21A";
            this.ucChamp66.codeChampXML = "chargesconstateesdavance.net";
            this.ucChamp66.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp66.Enabled = false;
            this.ucChamp66.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp66.inputLimitedToWidth = false;
            this.ucChamp66.libLORROZA = "Charges constatées d\'avance";
            this.ucChamp66.Location = new System.Drawing.Point(787, 898);
            this.ucChamp66.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp66.Name = "ucChamp66";
            this.ucChamp66.Size = new System.Drawing.Size(130, 23);
            this.ucChamp66.TabIndex = 66;
            this.ucChamp66.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp66.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label29
            // 
            this.label29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label29.Location = new System.Drawing.Point(70, 930);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(450, 16);
            this.label29.TabIndex = 129;
            this.label29.Text = "Total actif circulant et comptes de régularisation";
            // 
            // ucChamp67
            // 
            this.ucChamp67.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp67.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp67.blancSiZero = true;
            this.ucChamp67.codeChamp = "TOT_A2B=A11B+A12B+A13B+A14B+A15B+A16B+A17B+A18B-A19B+A20B+A21B";
            this.ucChamp67.codeChampXML = "actifcirculantetcomptesregularisation.total.brut";
            this.ucChamp67.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp67.Enabled = false;
            this.ucChamp67.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp67.inputLimitedToWidth = false;
            this.ucChamp67.libLORROZA = "Total actif circulant et comptes de régularisation";
            this.ucChamp67.Location = new System.Drawing.Point(527, 926);
            this.ucChamp67.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp67.Name = "ucChamp67";
            this.ucChamp67.Size = new System.Drawing.Size(130, 23);
            this.ucChamp67.TabIndex = 67;
            this.ucChamp67.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp67.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp68
            // 
            this.ucChamp68.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp68.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp68.blancSiZero = true;
            this.ucChamp68.codeChamp = "TOT_A2A=A11A+A12A+A13A+A14A+A15A+A16A+A17A+A18A-A19A+A20A+A21A";
            this.ucChamp68.codeChampXML = "actifcirculantetcomptesregularisation.total.ammortis";
            this.ucChamp68.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp68.Enabled = false;
            this.ucChamp68.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp68.inputLimitedToWidth = false;
            this.ucChamp68.libLORROZA = "Total actif circulant et comptes de régularisation";
            this.ucChamp68.Location = new System.Drawing.Point(657, 926);
            this.ucChamp68.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp68.Name = "ucChamp68";
            this.ucChamp68.Size = new System.Drawing.Size(130, 23);
            this.ucChamp68.TabIndex = 68;
            this.ucChamp68.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp68.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp69
            // 
            this.ucChamp69.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp69.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp69.blancSiZero = true;
            this.ucChamp69.codeChamp = "TOT_A2N=A11N+A12N+A13N+A14N+A15N+A16N+A17N+A18N-A19N+A20N+A21N";
            this.ucChamp69.codeChampXML = "actifcirculantetcomptesregularisation.total.net";
            this.ucChamp69.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp69.Enabled = false;
            this.ucChamp69.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp69.inputLimitedToWidth = false;
            this.ucChamp69.libLORROZA = "Total actif circulant et comptes de régularisation";
            this.ucChamp69.Location = new System.Drawing.Point(787, 926);
            this.ucChamp69.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp69.Name = "ucChamp69";
            this.ucChamp69.Size = new System.Drawing.Size(130, 23);
            this.ucChamp69.TabIndex = 69;
            this.ucChamp69.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp69.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label30
            // 
            this.label30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label30.Location = new System.Drawing.Point(70, 958);
            this.label30.Name = "label30";
            this.label30.Size = new System.Drawing.Size(450, 16);
            this.label30.TabIndex = 130;
            this.label30.Text = "Charges à répartir sur plusieurs exercices";
            // 
            // ucChamp70
            // 
            this.ucChamp70.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp70.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp70.BackColor = System.Drawing.Color.White;
            this.ucChamp70.blancSiZero = true;
            this.ucChamp70.codeChamp = "A22B";
            this.ucChamp70.codeChampXML = "chargesarepartirsurplusieursexercices.brut";
            this.ucChamp70.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp70.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp70.inputLimitedToWidth = false;
            this.ucChamp70.libLORROZA = "Charges à répartir sur plusieurs exercices";
            this.ucChamp70.Location = new System.Drawing.Point(527, 954);
            this.ucChamp70.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp70.Name = "ucChamp70";
            this.ucChamp70.Size = new System.Drawing.Size(130, 23);
            this.ucChamp70.TabIndex = 70;
            this.ucChamp70.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp70.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp71
            // 
            this.ucChamp71.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp71.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp71.BackColor = System.Drawing.Color.White;
            this.ucChamp71.blancSiZero = true;
            this.ucChamp71.codeChamp = "A22A";
            this.ucChamp71.codeChampXML = "chargesarepartirsurplusieursexercices.ammortis";
            this.ucChamp71.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp71.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp71.inputLimitedToWidth = false;
            this.ucChamp71.libLORROZA = "Charges à répartir sur plusieurs exercices";
            this.ucChamp71.Location = new System.Drawing.Point(657, 954);
            this.ucChamp71.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp71.Name = "ucChamp71";
            this.ucChamp71.Size = new System.Drawing.Size(130, 23);
            this.ucChamp71.TabIndex = 71;
            this.ucChamp71.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp71.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp72
            // 
            this.ucChamp72.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp72.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp72.blancSiZero = true;
            this.ucChamp72.codeChamp = "A22N=A22B-A22A";
            this.ucChamp72.codeChampXML = "chargesarepartirsurplusieursexercices.net";
            this.ucChamp72.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp72.Enabled = false;
            this.ucChamp72.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp72.inputLimitedToWidth = false;
            this.ucChamp72.libLORROZA = "Charges à répartir sur plusieurs exercices";
            this.ucChamp72.Location = new System.Drawing.Point(787, 954);
            this.ucChamp72.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp72.Name = "ucChamp72";
            this.ucChamp72.Size = new System.Drawing.Size(130, 23);
            this.ucChamp72.TabIndex = 72;
            this.ucChamp72.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp72.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label31
            // 
            this.label31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label31.Location = new System.Drawing.Point(70, 986);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(450, 16);
            this.label31.TabIndex = 131;
            this.label31.Text = "Total général";
            // 
            // ucChamp73
            // 
            this.ucChamp73.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp73.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp73.blancSiZero = true;
            this.ucChamp73.codeChamp = "TOT_AB=A01B+A02B+A03B+A04B+A05B+A06B+A07B+A08B+A09B+A10B+A11B+A12B+A13B+A14B+A15B+A16B+A17B+A18B-A19B+A20B+A21B+A22B";
            this.ucChamp73.codeChampXML = "actif.totalgeneral.brut";
            this.ucChamp73.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp73.Enabled = false;
            this.ucChamp73.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp73.inputLimitedToWidth = false;
            this.ucChamp73.libLORROZA = "Total général";
            this.ucChamp73.Location = new System.Drawing.Point(527, 982);
            this.ucChamp73.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp73.Name = "ucChamp73";
            this.ucChamp73.Size = new System.Drawing.Size(130, 23);
            this.ucChamp73.TabIndex = 73;
            this.ucChamp73.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp73.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp74
            // 
            this.ucChamp74.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp74.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp74.blancSiZero = true;
            this.ucChamp74.codeChamp = "TOT_AA=A01A+A02A+A03A+A04A+A05A+A06A+A07A+A08A+A09A+A10A+A11A+A12A+A13A+A14A+A15A+A16A+A17A+A18A-A19A+A20A+A21A+A22A";
            this.ucChamp74.codeChampXML = "actif.totalgeneral.ammortis";
            this.ucChamp74.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp74.Enabled = false;
            this.ucChamp74.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp74.inputLimitedToWidth = false;
            this.ucChamp74.libLORROZA = "Total général";
            this.ucChamp74.Location = new System.Drawing.Point(657, 982);
            this.ucChamp74.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp74.Name = "ucChamp74";
            this.ucChamp74.Size = new System.Drawing.Size(130, 23);
            this.ucChamp74.TabIndex = 74;
            this.ucChamp74.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp74.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // ucChamp75
            // 
            this.ucChamp75.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp75.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp75.blancSiZero = true;
            this.ucChamp75.codeChamp = "TOT_AN=A01N+A02N+A03N+A04N+A05N+A06N+A07N+A08N+A09N+A10N+A11N+A12N+A13N+A14N+A15N+A16N+A17N+A18N-A19N+A20N+A21N+A22N";
            this.ucChamp75.codeChampXML = "actif.totalgeneral.net";
            this.ucChamp75.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp75.Enabled = false;
            this.ucChamp75.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp75.inputLimitedToWidth = false;
            this.ucChamp75.libLORROZA = "Total général";
            this.ucChamp75.Location = new System.Drawing.Point(787, 982);
            this.ucChamp75.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp75.Name = "ucChamp75";
            this.ucChamp75.Size = new System.Drawing.Size(130, 23);
            this.ucChamp75.TabIndex = 75;
            this.ucChamp75.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp75.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label32
            // 
            this.label32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label32.Location = new System.Drawing.Point(70, 1014);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(450, 16);
            this.label32.TabIndex = 132;
            this.label32.Text = "Dont immobilisations incorporelles correspondant au droit de présentation";
            // 
            // ucChamp76
            // 
            this.ucChamp76.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp76.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp76.BackColor = System.Drawing.Color.White;
            this.ucChamp76.blancSiZero = true;
            this.ucChamp76.codeChamp = "A23";
            this.ucChamp76.codeChampXML = "immobilisationsincorporellescorrespondantaudroitdepresentation";
            this.ucChamp76.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp76.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp76.inputLimitedToWidth = false;
            this.ucChamp76.libLORROZA = "Dont immobilisations incorporelles correspondant au droit de présentation";
            this.ucChamp76.Location = new System.Drawing.Point(787, 1010);
            this.ucChamp76.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp76.Name = "ucChamp76";
            this.ucChamp76.Size = new System.Drawing.Size(130, 23);
            this.ucChamp76.TabIndex = 76;
            this.ucChamp76.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp76.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label33
            // 
            this.label33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label33.Location = new System.Drawing.Point(70, 1042);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(450, 16);
            this.label33.TabIndex = 133;
            this.label33.Text = "Dont immobilisations financières à moins d\'un an";
            // 
            // ucChamp77
            // 
            this.ucChamp77.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp77.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp77.BackColor = System.Drawing.Color.White;
            this.ucChamp77.blancSiZero = true;
            this.ucChamp77.codeChamp = "A24";
            this.ucChamp77.codeChampXML = "immobilisationsfinancieresamoinsdunan";
            this.ucChamp77.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp77.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp77.inputLimitedToWidth = false;
            this.ucChamp77.libLORROZA = "Dont immobilisations financières à moins d\'un an";
            this.ucChamp77.Location = new System.Drawing.Point(787, 1038);
            this.ucChamp77.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp77.Name = "ucChamp77";
            this.ucChamp77.Size = new System.Drawing.Size(130, 23);
            this.ucChamp77.TabIndex = 77;
            this.ucChamp77.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp77.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            // 
            // label34
            // 
            this.label34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label34.Location = new System.Drawing.Point(70, 1070);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(450, 16);
            this.label34.TabIndex = 134;
            this.label34.Text = "Dont charges constatées d\'avance à plus d\'un an";
            // 
            // ucChamp78
            // 
            this.ucChamp78.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp78.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp78.BackColor = System.Drawing.Color.White;
            this.ucChamp78.blancSiZero = true;
            this.ucChamp78.codeChamp = "A25";
            this.ucChamp78.codeChampXML = "chargesconstateesdavanceaplusdunan";
            this.ucChamp78.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp78.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp78.inputLimitedToWidth = false;
            this.ucChamp78.libLORROZA = "Dont charges constatées d\'avance à plus d\'un an";
            this.ucChamp78.Location = new System.Drawing.Point(787, 1066);
            this.ucChamp78.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp78.Name = "ucChamp78";
            this.ucChamp78.Size = new System.Drawing.Size(130, 23);
            this.ucChamp78.TabIndex = 78;
            this.ucChamp78.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp78.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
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
            // ucPageQuatre
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageQuatre";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageQuatre_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
