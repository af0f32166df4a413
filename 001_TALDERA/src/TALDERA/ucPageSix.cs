/*
 * Lays out a read-only page of disabled amount fields, each holding a formula string in codeChamp:
 * most rows map to account codes, and two rows sum those rows into a subtotal and a total. A
 * SizeChanged handler keeps the inner panel centred horizontally.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;

namespace TALDERA {
    public class ucPageSix : ucPage {
        private Panel panel2;
        private ucHeaderFields ucHeaderFields1;
        public Panel panel1;
        private ucChamp ucChamp4;
        private ucChamp ucChamp3;
        private ucChamp ucChamp1;
        private ucChamp ucChamp2;
        private ucChamp ucChamp5;
        private ucChamp ucChamp6;
        private ucChamp ucChamp7;
        private ucChamp ucChamp8;
        private ucChamp ucChamp9;
        private ucChamp ucChamp10;
        private ucChamp ucChamp16;
        private ucChamp ucChamp11;
        private ucChamp ucChamp12;
        private ucChamp ucChamp13;
        private ucChamp ucChamp14;
        private ucChamp ucChamp15;
        private Label label1;
        private IContainer components = null;

        public ucPageSix() {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing) {
            if (disposing && components != null) components.Dispose();
            base.Dispose(disposing);
        }

        private void ucPageSix_SizeChanged(object sender, EventArgs e) {
            // Centres with a 10-pixel leftward shift, e.g. width 1200 and panel 966 give Left =
            // 234/2 - 10 = 107; a narrower page pins the panel at 0 so scrolling starts at its
            // left edge.
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        private void InitializeComponent() {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(ucPageSix));
            this.panel1 = new Panel();
            this.label1 = new Label();
            this.ucChamp16 = new ucChamp();
            this.ucChamp11 = new ucChamp();
            this.ucChamp12 = new ucChamp();
            this.ucChamp13 = new ucChamp();
            this.ucChamp14 = new ucChamp();
            this.ucChamp15 = new ucChamp();
            this.ucChamp10 = new ucChamp();
            this.ucChamp9 = new ucChamp();
            this.ucChamp7 = new ucChamp();
            this.ucChamp8 = new ucChamp();
            this.ucChamp5 = new ucChamp();
            this.ucChamp6 = new ucChamp();
            this.ucChamp1 = new ucChamp();
            this.ucChamp2 = new ucChamp();
            this.ucChamp4 = new ucChamp();
            this.ucChamp3 = new ucChamp();
            this.ucHeaderFields1 = new ucHeaderFields();
            this.panel2 = new Panel();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.BackColor = Color.White;
            this.panel1.BackgroundImage = (Image)resources.GetObject("panel1.BackgroundImage");
            this.panel1.BackgroundImageLayout = ImageLayout.Stretch;
            this.panel1.BorderStyle = BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.label1);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.ucChamp11);
            this.panel1.Controls.Add(this.ucChamp12);
            this.panel1.Controls.Add(this.ucChamp13);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.ucChamp10);
            this.panel1.Controls.Add(this.ucChamp9);
            this.panel1.Controls.Add(this.ucChamp7);
            this.panel1.Controls.Add(this.ucChamp8);
            this.panel1.Controls.Add(this.ucChamp5);
            this.panel1.Controls.Add(this.ucChamp6);
            this.panel1.Controls.Add(this.ucChamp1);
            this.panel1.Controls.Add(this.ucChamp2);
            this.panel1.Controls.Add(this.ucChamp4);
            this.panel1.Controls.Add(this.ucChamp3);
            this.panel1.Controls.Add(this.ucHeaderFields1);
            this.panel1.ForeColor = Color.Black;
            this.panel1.Location = new Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new Size(966, 1368);
            this.panel1.TabIndex = 0;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new Font("Tahoma", 9.75F, FontStyle.Bold | FontStyle.Italic, GraphicsUnit.Point, ((byte)(0)));
            this.label1.ForeColor = Color.FromArgb(192, 0, 0);
            this.label1.Location = new Point(336, 22);
            this.label1.Name = "label1";
            this.label1.Size = new Size(292, 16);
            this.label1.TabIndex = 57;
            this.label1.Text = "Ce volet ne contient aucun champ de saisie.";
            // 
            // ucChamp16
            // 
            this.ucChamp16.alwaysDropped = false;
            this.ucChamp16.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp16.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = Color.FromArgb(210, 229, 246);
            this.ucChamp16.blancSiZero = true;
            this.ucChamp16.border = false;
            this.ucChamp16.borderColor = Color.Black;
            this.ucChamp16.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp16.codeChamp = "TOT_F1=P01+P02+P03+P04+P05+P06+P07+P08+P09+P11+P12+P13+P14+P15";
            this.ucChamp16.codeChampXML = "produitexploitation.total";
            this.ucChamp16.couleurDeFond = ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp16.Enabled = false;
            this.ucChamp16.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.helpText = null;
            this.ucChamp16.hidden = false;
            this.ucChamp16.includeToGetFormData = true;
            this.ucChamp16.inputLimitedToWidth = false;
            this.ucChamp16.label = null;
            this.ucChamp16.libLORROZA = "";
            this.ucChamp16.listItems = null;
            this.ucChamp16.Location = new Point(787, 922);
            this.ucChamp16.Margin = new Padding(0);
            this.ucChamp16.mask = null;
            this.ucChamp16.maxLength = 0;
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.@required = false;
            this.ucChamp16.RG_Validation = "";
            this.ucChamp16.Size = new Size(130, 23);
            this.ucChamp16.TabIndex = 48;
            this.ucChamp16.textAlignment = HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp16.ucWarning = null;
            // 
            // ucChamp11
            // 
            this.ucChamp11.alwaysDropped = false;
            this.ucChamp11.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp11.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp11.blancSiZero = true;
            this.ucChamp11.border = false;
            this.ucChamp11.borderColor = Color.Black;
            this.ucChamp11.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp11.codeChamp = "P15=NUM791";
            this.ucChamp11.codeChampXML = "transfertcharges";
            this.ucChamp11.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp11.Enabled = false;
            this.ucChamp11.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.helpText = null;
            this.ucChamp11.hidden = false;
            this.ucChamp11.includeToGetFormData = true;
            this.ucChamp11.inputLimitedToWidth = false;
            this.ucChamp11.label = null;
            this.ucChamp11.libLORROZA = "";
            this.ucChamp11.listItems = null;
            this.ucChamp11.Location = new Point(787, 880);
            this.ucChamp11.Margin = new Padding(0);
            this.ucChamp11.mask = null;
            this.ucChamp11.maxLength = 0;
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.@required = false;
            this.ucChamp11.RG_Validation = "";
            this.ucChamp11.Size = new Size(130, 23);
            this.ucChamp11.TabIndex = 47;
            this.ucChamp11.textAlignment = HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp11.ucWarning = null;
            // 
            // ucChamp12
            // 
            this.ucChamp12.alwaysDropped = false;
            this.ucChamp12.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp12.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = Color.White;
            this.ucChamp12.blancSiZero = true;
            this.ucChamp12.border = false;
            this.ucChamp12.borderColor = Color.Black;
            this.ucChamp12.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp12.codeChamp = "P14=NUM781";
            this.ucChamp12.codeChampXML = "reprisessuramortissementsetprovisions";
            this.ucChamp12.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp12.Enabled = false;
            this.ucChamp12.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.helpText = null;
            this.ucChamp12.hidden = false;
            this.ucChamp12.includeToGetFormData = true;
            this.ucChamp12.inputLimitedToWidth = false;
            this.ucChamp12.label = null;
            this.ucChamp12.libLORROZA = "";
            this.ucChamp12.listItems = null;
            this.ucChamp12.Location = new Point(787, 857);
            this.ucChamp12.Margin = new Padding(0);
            this.ucChamp12.mask = null;
            this.ucChamp12.maxLength = 0;
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.@required = false;
            this.ucChamp12.RG_Validation = "";
            this.ucChamp12.Size = new Size(130, 23);
            this.ucChamp12.TabIndex = 46;
            this.ucChamp12.textAlignment = HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp12.ucWarning = null;
            // 
            // ucChamp13
            // 
            this.ucChamp13.alwaysDropped = false;
            this.ucChamp13.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp13.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp13.blancSiZero = true;
            this.ucChamp13.border = false;
            this.ucChamp13.borderColor = Color.Black;
            this.ucChamp13.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp13.codeChamp = "P13=NUM75";
            this.ucChamp13.codeChampXML = "autresproduitsgestioncourante";
            this.ucChamp13.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp13.Enabled = false;
            this.ucChamp13.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.helpText = null;
            this.ucChamp13.hidden = false;
            this.ucChamp13.includeToGetFormData = true;
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.label = null;
            this.ucChamp13.libLORROZA = "";
            this.ucChamp13.listItems = null;
            this.ucChamp13.Location = new Point(787, 832);
            this.ucChamp13.Margin = new Padding(0);
            this.ucChamp13.mask = null;
            this.ucChamp13.maxLength = 0;
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.@required = false;
            this.ucChamp13.RG_Validation = "";
            this.ucChamp13.Size = new Size(130, 23);
            this.ucChamp13.TabIndex = 45;
            this.ucChamp13.textAlignment = HorizontalAlignment.Right;
            this.ucChamp13.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp13.ucWarning = null;
            // 
            // ucChamp14
            // 
            this.ucChamp14.alwaysDropped = false;
            this.ucChamp14.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp14.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = Color.White;
            this.ucChamp14.blancSiZero = true;
            this.ucChamp14.border = false;
            this.ucChamp14.borderColor = Color.Black;
            this.ucChamp14.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp14.codeChamp = "P12=NUM74";
            this.ucChamp14.codeChampXML = "subventionsexploitation";
            this.ucChamp14.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp14.Enabled = false;
            this.ucChamp14.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.helpText = null;
            this.ucChamp14.hidden = false;
            this.ucChamp14.includeToGetFormData = true;
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.label = null;
            this.ucChamp14.libLORROZA = "";
            this.ucChamp14.listItems = null;
            this.ucChamp14.Location = new Point(787, 809);
            this.ucChamp14.Margin = new Padding(0);
            this.ucChamp14.mask = null;
            this.ucChamp14.maxLength = 0;
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.@required = false;
            this.ucChamp14.RG_Validation = "";
            this.ucChamp14.Size = new Size(130, 23);
            this.ucChamp14.TabIndex = 44;
            this.ucChamp14.textAlignment = HorizontalAlignment.Right;
            this.ucChamp14.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp14.ucWarning = null;
            // 
            // ucChamp15
            // 
            this.ucChamp15.alwaysDropped = false;
            this.ucChamp15.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp15.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp15.blancSiZero = true;
            this.ucChamp15.border = false;
            this.ucChamp15.borderColor = Color.Black;
            this.ucChamp15.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp15.codeChamp = "P11=NUM713";
            this.ucChamp15.codeChampXML = "variationsdesstocksencours";
            this.ucChamp15.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp15.Enabled = false;
            this.ucChamp15.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.helpText = null;
            this.ucChamp15.hidden = false;
            this.ucChamp15.includeToGetFormData = true;
            this.ucChamp15.inputLimitedToWidth = false;
            this.ucChamp15.label = null;
            this.ucChamp15.libLORROZA = "";
            this.ucChamp15.listItems = null;
            this.ucChamp15.Location = new Point(787, 784);
            this.ucChamp15.Margin = new Padding(0);
            this.ucChamp15.mask = null;
            this.ucChamp15.maxLength = 0;
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.@required = false;
            this.ucChamp15.RG_Validation = "";
            this.ucChamp15.Size = new Size(130, 23);
            this.ucChamp15.TabIndex = 43;
            this.ucChamp15.textAlignment = HorizontalAlignment.Right;
            this.ucChamp15.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp15.ucWarning = null;
            // 
            // ucChamp10
            // 
            this.ucChamp10.alwaysDropped = false;
            this.ucChamp10.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp10.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = Color.FromArgb(210, 229, 246);
            this.ucChamp10.blancSiZero = true;
            this.ucChamp10.border = false;
            this.ucChamp10.borderColor = Color.Black;
            this.ucChamp10.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp10.codeChamp = "STOT_F1_01=P01+P02+P03+P04+P05+P06+P07+P08+P09";
            this.ucChamp10.codeChampXML = "emolumentsethonorairesnetsderemise.total";
            this.ucChamp10.couleurDeFond = ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp10.Enabled = false;
            this.ucChamp10.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.helpText = null;
            this.ucChamp10.hidden = false;
            this.ucChamp10.includeToGetFormData = true;
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.label = null;
            this.ucChamp10.libLORROZA = "";
            this.ucChamp10.listItems = null;
            this.ucChamp10.Location = new Point(787, 736);
            this.ucChamp10.Margin = new Padding(0);
            this.ucChamp10.mask = null;
            this.ucChamp10.maxLength = 0;
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.@required = false;
            this.ucChamp10.RG_Validation = "";
            this.ucChamp10.Size = new Size(130, 23);
            this.ucChamp10.TabIndex = 42;
            this.ucChamp10.textAlignment = HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp10.ucWarning = null;
            // 
            // ucChamp9
            // 
            this.ucChamp9.alwaysDropped = false;
            this.ucChamp9.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp9.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp9.blancSiZero = true;
            this.ucChamp9.border = false;
            this.ucChamp9.borderColor = Color.Black;
            this.ucChamp9.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp9.codeChamp = "P09=NUM709611+NUM709621+NUM709622+NUM709641";
            this.ucChamp9.codeChampXML = "autresremisesemolumentsethonorairesauxclients";
            this.ucChamp9.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Enabled = false;
            this.ucChamp9.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.helpText = null;
            this.ucChamp9.hidden = false;
            this.ucChamp9.includeToGetFormData = true;
            this.ucChamp9.inputLimitedToWidth = false;
            this.ucChamp9.label = null;
            this.ucChamp9.libLORROZA = "";
            this.ucChamp9.listItems = null;
            this.ucChamp9.Location = new Point(787, 696);
            this.ucChamp9.Margin = new Padding(0);
            this.ucChamp9.mask = null;
            this.ucChamp9.maxLength = 0;
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.@required = false;
            this.ucChamp9.RG_Validation = "";
            this.ucChamp9.Size = new Size(130, 23);
            this.ucChamp9.TabIndex = 41;
            this.ucChamp9.textAlignment = HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp9.ucWarning = null;
            // 
            // ucChamp7
            // 
            this.ucChamp7.alwaysDropped = false;
            this.ucChamp7.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp7.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = Color.White;
            this.ucChamp7.blancSiZero = true;
            this.ucChamp7.border = false;
            this.ucChamp7.borderColor = Color.Black;
            this.ucChamp7.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp7.codeChamp = "P08=NUM709615+NUM709625+NUM709626+NUM709645";
            this.ucChamp7.codeChampXML = "remisesemolumentsethonorairesauxprochesparentsetcollaborateurs";
            this.ucChamp7.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp7.Enabled = false;
            this.ucChamp7.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.helpText = null;
            this.ucChamp7.hidden = false;
            this.ucChamp7.includeToGetFormData = true;
            this.ucChamp7.inputLimitedToWidth = false;
            this.ucChamp7.label = null;
            this.ucChamp7.libLORROZA = "";
            this.ucChamp7.listItems = null;
            this.ucChamp7.Location = new Point(787, 673);
            this.ucChamp7.Margin = new Padding(0);
            this.ucChamp7.mask = null;
            this.ucChamp7.maxLength = 0;
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.@required = false;
            this.ucChamp7.RG_Validation = "";
            this.ucChamp7.Size = new Size(130, 23);
            this.ucChamp7.TabIndex = 40;
            this.ucChamp7.textAlignment = HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp7.ucWarning = null;
            // 
            // ucChamp8
            // 
            this.ucChamp8.alwaysDropped = false;
            this.ucChamp8.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp8.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp8.blancSiZero = true;
            this.ucChamp8.border = false;
            this.ucChamp8.borderColor = Color.Black;
            this.ucChamp8.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp8.codeChamp = "P07=NUM7069";
            this.ucChamp8.codeChampXML = "emolumentsaquisauxconfreresouhonorairesretrocedes";
            this.ucChamp8.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Enabled = false;
            this.ucChamp8.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.helpText = null;
            this.ucChamp8.hidden = false;
            this.ucChamp8.includeToGetFormData = true;
            this.ucChamp8.inputLimitedToWidth = false;
            this.ucChamp8.label = null;
            this.ucChamp8.libLORROZA = "";
            this.ucChamp8.listItems = null;
            this.ucChamp8.Location = new Point(787, 648);
            this.ucChamp8.Margin = new Padding(0);
            this.ucChamp8.mask = null;
            this.ucChamp8.maxLength = 0;
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.@required = false;
            this.ucChamp8.RG_Validation = "";
            this.ucChamp8.Size = new Size(130, 23);
            this.ucChamp8.TabIndex = 39;
            this.ucChamp8.textAlignment = HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp8.ucWarning = null;
            // 
            // ucChamp5
            // 
            this.ucChamp5.alwaysDropped = false;
            this.ucChamp5.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp5.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = Color.White;
            this.ucChamp5.blancSiZero = true;
            this.ucChamp5.border = false;
            this.ucChamp5.borderColor = Color.Black;
            this.ucChamp5.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp5.codeChamp = "P06=NUM708";
            this.ucChamp5.codeChampXML = "produitsdesactivitesannexes";
            this.ucChamp5.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp5.Enabled = false;
            this.ucChamp5.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.helpText = null;
            this.ucChamp5.hidden = false;
            this.ucChamp5.includeToGetFormData = true;
            this.ucChamp5.inputLimitedToWidth = false;
            this.ucChamp5.label = null;
            this.ucChamp5.libLORROZA = "";
            this.ucChamp5.listItems = null;
            this.ucChamp5.Location = new Point(787, 600);
            this.ucChamp5.Margin = new Padding(0);
            this.ucChamp5.mask = null;
            this.ucChamp5.maxLength = 0;
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.@required = false;
            this.ucChamp5.RG_Validation = "";
            this.ucChamp5.Size = new Size(130, 23);
            this.ucChamp5.TabIndex = 38;
            this.ucChamp5.textAlignment = HorizontalAlignment.Right;
            this.ucChamp5.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp5.ucWarning = null;
            // 
            // ucChamp6
            // 
            this.ucChamp6.alwaysDropped = false;
            this.ucChamp6.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp6.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp6.blancSiZero = true;
            this.ucChamp6.border = false;
            this.ucChamp6.borderColor = Color.Black;
            this.ucChamp6.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp6.codeChamp = "P05=NUM7068";
            this.ucChamp6.codeChampXML = "emolumentsacquisdesconfreres";
            this.ucChamp6.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Enabled = false;
            this.ucChamp6.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.helpText = null;
            this.ucChamp6.hidden = false;
            this.ucChamp6.includeToGetFormData = true;
            this.ucChamp6.inputLimitedToWidth = false;
            this.ucChamp6.label = null;
            this.ucChamp6.libLORROZA = "";
            this.ucChamp6.listItems = null;
            this.ucChamp6.Location = new Point(787, 575);
            this.ucChamp6.Margin = new Padding(0);
            this.ucChamp6.mask = null;
            this.ucChamp6.maxLength = 0;
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.@required = false;
            this.ucChamp6.RG_Validation = "";
            this.ucChamp6.Size = new Size(130, 23);
            this.ucChamp6.TabIndex = 37;
            this.ucChamp6.textAlignment = HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp6.ucWarning = null;
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp1.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = Color.White;
            this.ucChamp1.blancSiZero = true;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = Color.Black;
            this.ucChamp1.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp1.codeChamp = "P04=NUM7064";
            this.ucChamp1.codeChampXML = "honoraires";
            this.ucChamp1.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Enabled = false;
            this.ucChamp1.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.helpText = null;
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new Point(787, 552);
            this.ucChamp1.Margin = new Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 0;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.@required = false;
            this.ucChamp1.RG_Validation = "";
            this.ucChamp1.Size = new Size(130, 23);
            this.ucChamp1.TabIndex = 36;
            this.ucChamp1.textAlignment = HorizontalAlignment.Right;
            this.ucChamp1.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp1.ucWarning = null;
            // 
            // ucChamp2
            // 
            this.ucChamp2.alwaysDropped = false;
            this.ucChamp2.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp2.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp2.blancSiZero = true;
            this.ucChamp2.border = false;
            this.ucChamp2.borderColor = Color.Black;
            this.ucChamp2.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp2.codeChamp = "P03=NUM7062";
            this.ucChamp2.codeChampXML = "emolumentsproportionnels";
            this.ucChamp2.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp2.Enabled = false;
            this.ucChamp2.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.helpText = null;
            this.ucChamp2.hidden = false;
            this.ucChamp2.includeToGetFormData = true;
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.label = null;
            this.ucChamp2.libLORROZA = "";
            this.ucChamp2.listItems = null;
            this.ucChamp2.Location = new Point(787, 527);
            this.ucChamp2.Margin = new Padding(0);
            this.ucChamp2.mask = null;
            this.ucChamp2.maxLength = 0;
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.@required = false;
            this.ucChamp2.RG_Validation = "";
            this.ucChamp2.Size = new Size(130, 23);
            this.ucChamp2.TabIndex = 35;
            this.ucChamp2.textAlignment = HorizontalAlignment.Right;
            this.ucChamp2.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp2.ucWarning = null;
            // 
            // ucChamp4
            // 
            this.ucChamp4.alwaysDropped = false;
            this.ucChamp4.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp4.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = Color.White;
            this.ucChamp4.blancSiZero = true;
            this.ucChamp4.border = false;
            this.ucChamp4.borderColor = Color.Black;
            this.ucChamp4.casse = ucChamp.casseEnum.majuscule;
            this.ucChamp4.codeChamp = "P02=NUM70612";
            this.ucChamp4.codeChampXML = "emolumentsfixesformalites";
            this.ucChamp4.couleurDeFond = ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp4.Enabled = false;
            this.ucChamp4.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.helpText = null;
            this.ucChamp4.hidden = false;
            this.ucChamp4.includeToGetFormData = true;
            this.ucChamp4.inputLimitedToWidth = false;
            this.ucChamp4.label = null;
            this.ucChamp4.libLORROZA = "";
            this.ucChamp4.listItems = null;
            this.ucChamp4.Location = new Point(787, 504);
            this.ucChamp4.Margin = new Padding(0);
            this.ucChamp4.mask = null;
            this.ucChamp4.maxLength = 0;
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.@required = false;
            this.ucChamp4.RG_Validation = "";
            this.ucChamp4.Size = new Size(130, 23);
            this.ucChamp4.TabIndex = 34;
            this.ucChamp4.textAlignment = HorizontalAlignment.Right;
            this.ucChamp4.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp4.ucWarning = null;
            // 
            // ucChamp3
            // 
            this.ucChamp3.alwaysDropped = false;
            this.ucChamp3.attributLORROZA = ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp3.AutoValidate = AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = Color.FromArgb(234, 239, 248);
            this.ucChamp3.blancSiZero = true;
            this.ucChamp3.border = false;
            this.ucChamp3.borderColor = Color.Black;
            this.ucChamp3.casse = ucChamp.casseEnum.minuscule;
            this.ucChamp3.codeChamp = "P01=NUM70611";
            this.ucChamp3.codeChampXML = "emolumentsfixesactes";
            this.ucChamp3.couleurDeFond = ucChamp.couleurDeFondEnum.clair;
            this.ucChamp3.Enabled = false;
            this.ucChamp3.Font = new Font("Verdana", 8.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.helpText = null;
            this.ucChamp3.hidden = false;
            this.ucChamp3.includeToGetFormData = true;
            this.ucChamp3.inputLimitedToWidth = false;
            this.ucChamp3.label = null;
            this.ucChamp3.libLORROZA = "";
            this.ucChamp3.listItems = null;
            this.ucChamp3.Location = new Point(787, 479);
            this.ucChamp3.Margin = new Padding(0);
            this.ucChamp3.mask = null;
            this.ucChamp3.maxLength = 0;
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.@required = false;
            this.ucChamp3.RG_Validation = "";
            this.ucChamp3.Size = new Size(130, 23);
            this.ucChamp3.TabIndex = 33;
            this.ucChamp3.textAlignment = HorizontalAlignment.Right;
            this.ucChamp3.typeChamp = ucChamp.typeChampEnum.Montant;
            this.ucChamp3.ucWarning = null;
            // 
            // ucHeaderFields1
            // 
            this.ucHeaderFields1.BackColor = Color.White;
            this.ucHeaderFields1.canEdit = false;
            this.ucHeaderFields1.Location = new Point(52, 173);
            this.ucHeaderFields1.Name = "ucHeaderFields1";
            this.ucHeaderFields1.Size = new Size(874, 32);
            this.ucHeaderFields1.TabIndex = 23;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.panel1);
            this.panel2.Location = new Point(0, 20);
            this.panel2.Name = "panel2";
            this.panel2.Size = new Size(966, 1388);
            this.panel2.TabIndex = 5;
            // 
            // ucPageSix
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageSix";
            this.Size = new Size(966, 1408);
            this.SizeChanged += new EventHandler(this.ucPageSix_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
