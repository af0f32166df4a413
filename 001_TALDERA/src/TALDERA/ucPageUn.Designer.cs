using System;
using System.Collections.Generic;

namespace TALDERA
{
    public class ucPageUn : ucPage
    {
        /// <summary> 
        /// Variable nécessaire au concepteur.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        private System.Windows.Forms.Panel panel2;

        private ucHeaderFields ucHeaderFields1;
        private ucChamp ucChamp15;
        private ucChamp ucChamp14;
        private ucChamp ucChamp13;
        private ucChamp ucChamp10;
        private ucChamp ucChamp12;
        private ucChamp ucChamp11;
        private ucChamp ucChamp9;
        private ucChamp ucChamp8;
        private ucChamp ucChamp7;
        private ucChamp ucChamp20;
        private System.Windows.Forms.Label lblSDN;
        private ucChamp ucChamp17;
        private ucChamp ucChamp16;
        private ucChamp ucChamp45;
        private ucChamp ucChamp44;
        private ucChamp ucChamp43;
        private ucChamp ucChamp42;
        private ucChamp ucChamp41;
        private ucChamp ucChamp38;
        private ucChamp ucChamp39;
        private ucChamp ucChamp36;
        private ucChamp ucChamp37;
        private ucChamp ucChamp34;
        private ucChamp ucChamp35;
        private ucChamp ucChamp32;
        private ucChamp ucChamp33;
        private ucChamp ucChamp30;
        private ucChamp ucChamp31;
        private ucChamp ucChamp29;
        private ucChamp ucChamp28;
        private ucChamp ucChamp22;
        public System.Windows.Forms.Panel panel1;
        private ucChamp ucChamp1;
        private ucWarning ucWarning6;
        private ucWarning ucWarning1;
        private ucWarning ucWarning2;
        private ucWarning ucWarning3;
        private ucWarning ucWarning4;
        private ucWarning ucWarning5;
        private ucWarning ucWarning7;
        private System.Windows.Forms.Label label1;
        public ucChamp ucChamp6;
        public ucChamp ucChamp23;
        public ucChamp ucChamp24;
        public ucChamp ucChamp26;
        public ucChamp ucChamp27;
        public ucChamp ucChamp25;
        public ucChamp ucChamp19;
        public ucChamp ucChamp18;
        private ucWarning ucWarning8;
        private ucWarning ucWarning10;
        private ucWarning ucWarning9;
        public ucChamp ucChamp2;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Libérer les ressources utilisées.
        /// </summary>
        /// <param name="disposing">true si les ressources managées doivent être supprimées ; sinon, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Code généré par le Concepteur de composants

        /// <summary> 
        /// Méthode requise pour la prise en charge du concepteur - ne pas modifier 
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucPageUn));
            this.panel1 = new System.Windows.Forms.Panel();
            this.label2 = new System.Windows.Forms.Label();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.ucWarning10 = new TALDERA.ucWarning();
            this.ucChamp14 = new TALDERA.ucChamp();
            this.ucWarning9 = new TALDERA.ucWarning();
            this.ucChamp13 = new TALDERA.ucChamp();
            this.ucWarning8 = new TALDERA.ucWarning();
            this.ucChamp15 = new TALDERA.ucChamp();
            this.label1 = new System.Windows.Forms.Label();
            this.ucWarning7 = new TALDERA.ucWarning();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.ucWarning5 = new TALDERA.ucWarning();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.ucWarning4 = new TALDERA.ucWarning();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.ucWarning3 = new TALDERA.ucWarning();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.ucWarning2 = new TALDERA.ucWarning();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.ucWarning1 = new TALDERA.ucWarning();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.ucWarning6 = new TALDERA.ucWarning();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.ucChamp45 = new TALDERA.ucChamp();
            this.ucChamp44 = new TALDERA.ucChamp();
            this.ucChamp43 = new TALDERA.ucChamp();
            this.ucChamp42 = new TALDERA.ucChamp();
            this.ucChamp41 = new TALDERA.ucChamp();
            this.ucChamp38 = new TALDERA.ucChamp();
            this.ucChamp39 = new TALDERA.ucChamp();
            this.ucChamp36 = new TALDERA.ucChamp();
            this.ucChamp37 = new TALDERA.ucChamp();
            this.ucChamp34 = new TALDERA.ucChamp();
            this.ucChamp35 = new TALDERA.ucChamp();
            this.ucChamp32 = new TALDERA.ucChamp();
            this.ucChamp33 = new TALDERA.ucChamp();
            this.ucChamp30 = new TALDERA.ucChamp();
            this.ucChamp31 = new TALDERA.ucChamp();
            this.ucChamp29 = new TALDERA.ucChamp();
            this.ucChamp28 = new TALDERA.ucChamp();
            this.ucChamp27 = new TALDERA.ucChamp();
            this.ucChamp26 = new TALDERA.ucChamp();
            this.ucChamp25 = new TALDERA.ucChamp();
            this.ucChamp22 = new TALDERA.ucChamp();
            this.ucChamp24 = new TALDERA.ucChamp();
            this.ucChamp23 = new TALDERA.ucChamp();
            this.ucChamp20 = new TALDERA.ucChamp();
            this.lblSDN = new System.Windows.Forms.Label();
            this.ucChamp19 = new TALDERA.ucChamp();
            this.ucChamp18 = new TALDERA.ucChamp();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.ucChamp16 = new TALDERA.ucChamp();
            this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
            this.panel2 = new System.Windows.Forms.Panel();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panel1.BackgroundImage")));
            this.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.label2);
            this.panel1.Controls.Add(this.ucChamp2);
            this.panel1.Controls.Add(this.ucWarning10);
            this.panel1.Controls.Add(this.ucWarning9);
            this.panel1.Controls.Add(this.ucWarning8);
            this.panel1.Controls.Add(this.label1);
            this.panel1.Controls.Add(this.ucWarning7);
            this.panel1.Controls.Add(this.ucWarning5);
            this.panel1.Controls.Add(this.ucWarning4);
            this.panel1.Controls.Add(this.ucWarning3);
            this.panel1.Controls.Add(this.ucWarning2);
            this.panel1.Controls.Add(this.ucWarning1);
            this.panel1.Controls.Add(this.ucWarning6);
            this.panel1.Controls.Add(this.ucChamp1);
            this.panel1.Controls.Add(this.ucChamp45);
            this.panel1.Controls.Add(this.ucChamp44);
            this.panel1.Controls.Add(this.ucChamp43);
            this.panel1.Controls.Add(this.ucChamp42);
            this.panel1.Controls.Add(this.ucChamp41);
            this.panel1.Controls.Add(this.ucChamp38);
            this.panel1.Controls.Add(this.ucChamp39);
            this.panel1.Controls.Add(this.ucChamp36);
            this.panel1.Controls.Add(this.ucChamp37);
            this.panel1.Controls.Add(this.ucChamp34);
            this.panel1.Controls.Add(this.ucChamp35);
            this.panel1.Controls.Add(this.ucChamp32);
            this.panel1.Controls.Add(this.ucChamp33);
            this.panel1.Controls.Add(this.ucChamp30);
            this.panel1.Controls.Add(this.ucChamp31);
            this.panel1.Controls.Add(this.ucChamp29);
            this.panel1.Controls.Add(this.ucChamp28);
            this.panel1.Controls.Add(this.ucChamp27);
            this.panel1.Controls.Add(this.ucChamp26);
            this.panel1.Controls.Add(this.ucChamp25);
            this.panel1.Controls.Add(this.ucChamp22);
            this.panel1.Controls.Add(this.ucChamp24);
            this.panel1.Controls.Add(this.ucChamp23);
            this.panel1.Controls.Add(this.ucChamp20);
            this.panel1.Controls.Add(this.lblSDN);
            this.panel1.Controls.Add(this.ucChamp19);
            this.panel1.Controls.Add(this.ucChamp18);
            this.panel1.Controls.Add(this.ucChamp17);
            this.panel1.Controls.Add(this.ucChamp16);
            this.panel1.Controls.Add(this.ucChamp15);
            this.panel1.Controls.Add(this.ucChamp14);
            this.panel1.Controls.Add(this.ucChamp13);
            this.panel1.Controls.Add(this.ucChamp10);
            this.panel1.Controls.Add(this.ucChamp12);
            this.panel1.Controls.Add(this.ucChamp11);
            this.panel1.Controls.Add(this.ucChamp9);
            this.panel1.Controls.Add(this.ucChamp8);
            this.panel1.Controls.Add(this.ucChamp7);
            this.panel1.Controls.Add(this.ucChamp6);
            this.panel1.Controls.Add(this.ucHeaderFields1);
            this.panel1.ForeColor = System.Drawing.Color.Black;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(966, 1368);
            this.panel1.TabIndex = 0;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.Color.Silver;
            this.label2.Location = new System.Drawing.Point(13, 11);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(117, 13);
            this.label2.TabIndex = 83;
            this.label2.Text = "?version schéma";
            // 
            // ucChamp2
            // 
            this.ucChamp2.alwaysDropped = false;
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.blancSiZero = false;
            this.ucChamp2.border = false;
            this.ucChamp2.borderColor = System.Drawing.Color.Black;
            this.ucChamp2.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp2.codeChamp = "office_statutdap";
            this.ucChamp2.codeChampXML = "statutdap";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.ForeColor = System.Drawing.Color.Black;
            this.ucChamp2.helpText = null;
            this.ucChamp2.hidden = false;
            this.ucChamp2.includeToGetFormData = true;
            this.ucChamp2.inputLimitedToWidth = false;
            this.ucChamp2.label = null;
            this.ucChamp2.libLORROZA = "";
            this.ucChamp2.listItems = new string[] {
        "PROVISOIRE",
        "DEFINITIVE"};
            this.ucChamp2.Location = new System.Drawing.Point(427, 348);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.mask = null;
            this.ucChamp2.maxLength = 0;
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.required = false;
            this.ucChamp2.RG_Validation = null;
            this.ucChamp2.Size = new System.Drawing.Size(113, 27);
            this.ucChamp2.TabIndex = 82;
            this.ucChamp2.TabStop = false;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Liste;
            this.ucChamp2.ucWarning = null;
            // 
            // ucWarning10
            // 
            this.ucWarning10.BackColor = System.Drawing.Color.White;
            this.ucWarning10.infoOrigine = "des paramètres du logiciel";
            this.ucWarning10.infoTitle = "N° de télécopie";
            this.ucWarning10.Location = new System.Drawing.Point(441, 639);
            this.ucWarning10.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning10.Name = "ucWarning10";
            this.ucWarning10.Size = new System.Drawing.Size(13, 28);
            this.ucWarning10.TabIndex = 81;
            this.ucWarning10.TabStop = false;
            this.ucWarning10.ucChamp = this.ucChamp14;
            // 
            // ucChamp14
            // 
            this.ucChamp14.alwaysDropped = false;
            this.ucChamp14.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp14.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp14.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp14.blancSiZero = false;
            this.ucChamp14.border = false;
            this.ucChamp14.borderColor = System.Drawing.Color.Black;
            this.ucChamp14.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp14.codeChamp = "office_fax";
            this.ucChamp14.codeChampXML = "notelecopie";
            this.ucChamp14.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp14.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp14.helpText = null;
            this.ucChamp14.hidden = false;
            this.ucChamp14.includeToGetFormData = true;
            this.ucChamp14.inputLimitedToWidth = false;
            this.ucChamp14.label = null;
            this.ucChamp14.libLORROZA = "No de télécopie";
            this.ucChamp14.listItems = null;
            this.ucChamp14.Location = new System.Drawing.Point(336, 638);
            this.ucChamp14.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp14.mask = "99 99 99 99 99";
            this.ucChamp14.maxLength = 0;
            this.ucChamp14.Name = "ucChamp14";
            this.ucChamp14.required = true;
            this.ucChamp14.RG_Validation = null;
            this.ucChamp14.Size = new System.Drawing.Size(104, 28);
            this.ucChamp14.TabIndex = 24;
            this.ucChamp14.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp14.typeChamp = TALDERA.ucChamp.typeChampEnum.Masked;
            this.ucChamp14.ucWarning = this.ucWarning10;
            // 
            // ucWarning9
            // 
            this.ucWarning9.infoOrigine = "des paramètres du logiciel";
            this.ucWarning9.infoTitle = "N° de téléphone";
            this.ucWarning9.Location = new System.Drawing.Point(223, 639);
            this.ucWarning9.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning9.Name = "ucWarning9";
            this.ucWarning9.Size = new System.Drawing.Size(13, 28);
            this.ucWarning9.TabIndex = 80;
            this.ucWarning9.TabStop = false;
            this.ucWarning9.ucChamp = this.ucChamp13;
            // 
            // ucChamp13
            // 
            this.ucChamp13.alwaysDropped = false;
            this.ucChamp13.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp13.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp13.blancSiZero = false;
            this.ucChamp13.border = false;
            this.ucChamp13.borderColor = System.Drawing.Color.Black;
            this.ucChamp13.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp13.codeChamp = "office_tel";
            this.ucChamp13.codeChampXML = "notelephone";
            this.ucChamp13.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp13.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp13.helpText = null;
            this.ucChamp13.hidden = false;
            this.ucChamp13.includeToGetFormData = true;
            this.ucChamp13.inputLimitedToWidth = false;
            this.ucChamp13.label = null;
            this.ucChamp13.libLORROZA = "No de téléphone";
            this.ucChamp13.listItems = null;
            this.ucChamp13.Location = new System.Drawing.Point(118, 639);
            this.ucChamp13.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp13.mask = "99 99 99 99 99";
            this.ucChamp13.maxLength = 0;
            this.ucChamp13.Name = "ucChamp13";
            this.ucChamp13.required = true;
            this.ucChamp13.RG_Validation = null;
            this.ucChamp13.Size = new System.Drawing.Size(104, 28);
            this.ucChamp13.TabIndex = 23;
            this.ucChamp13.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp13.typeChamp = TALDERA.ucChamp.typeChampEnum.Masked;
            this.ucChamp13.ucWarning = this.ucWarning9;
            // 
            // ucWarning8
            // 
            this.ucWarning8.infoOrigine = "des paramètres du logiciel";
            this.ucWarning8.infoTitle = "Couriel du référant DAP";
            this.ucWarning8.Location = new System.Drawing.Point(920, 640);
            this.ucWarning8.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning8.Name = "ucWarning8";
            this.ucWarning8.Size = new System.Drawing.Size(15, 28);
            this.ucWarning8.TabIndex = 79;
            this.ucWarning8.TabStop = false;
            this.ucWarning8.ucChamp = this.ucChamp15;
            // 
            // ucChamp15
            // 
            this.ucChamp15.alwaysDropped = false;
            this.ucChamp15.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp15.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp15.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp15.blancSiZero = false;
            this.ucChamp15.border = false;
            this.ucChamp15.borderColor = System.Drawing.Color.Black;
            this.ucChamp15.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp15.codeChamp = "office_mailreferant";
            this.ucChamp15.codeChampXML = "adressecourrielreferentdapoffice";
            this.ucChamp15.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp15.Font = new System.Drawing.Font("Verdana", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp15.helpText = new string[] {
        "Sert pour le LORROZA à notifier au notaire qu\'il a des anomalies à traiter au niveau " +
            "de la DAP"};
            this.ucChamp15.hidden = false;
            this.ucChamp15.includeToGetFormData = true;
            this.ucChamp15.inputLimitedToWidth = true;
            this.ucChamp15.label = null;
            this.ucChamp15.libLORROZA = "Courriel du référent DAP";
            this.ucChamp15.listItems = null;
            this.ucChamp15.Location = new System.Drawing.Point(602, 640);
            this.ucChamp15.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp15.mask = null;
            this.ucChamp15.maxLength = 0;
            this.ucChamp15.Name = "ucChamp15";
            this.ucChamp15.required = true;
            this.ucChamp15.RG_Validation = null;
            this.ucChamp15.Size = new System.Drawing.Size(316, 28);
            this.ucChamp15.TabIndex = 25;
            this.ucChamp15.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp15.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp15.ucWarning = this.ucWarning8;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(49, 533);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(221, 14);
            this.label1.TabIndex = 78;
            this.label1.Text = "(Entrée, bâtiment, immeuble, résidence, zi)";
            // 
            // ucWarning7
            // 
            this.ucWarning7.infoOrigine = "des paramètres du logiciel";
            this.ucWarning7.infoTitle = "N° SIRET office";
            this.ucWarning7.Location = new System.Drawing.Point(920, 597);
            this.ucWarning7.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning7.Name = "ucWarning7";
            this.ucWarning7.Size = new System.Drawing.Size(15, 28);
            this.ucWarning7.TabIndex = 77;
            this.ucWarning7.TabStop = false;
            this.ucWarning7.ucChamp = this.ucChamp10;
            this.ucWarning7.Visible = false;
            // 
            // ucChamp10
            // 
            this.ucChamp10.alwaysDropped = false;
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp10.blancSiZero = false;
            this.ucChamp10.border = false;
            this.ucChamp10.borderColor = System.Drawing.Color.Black;
            this.ucChamp10.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp10.codeChamp = "office_siret";
            this.ucChamp10.codeChampXML = "nosiretoffice";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp10.Enabled = false;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.helpText = null;
            this.ucChamp10.hidden = false;
            this.ucChamp10.includeToGetFormData = true;
            this.ucChamp10.inputLimitedToWidth = false;
            this.ucChamp10.label = null;
            this.ucChamp10.libLORROZA = "N° SIRET office";
            this.ucChamp10.listItems = null;
            this.ucChamp10.Location = new System.Drawing.Point(778, 597);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.mask = "999 999 999 99999";
            this.ucChamp10.maxLength = 0;
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.required = true;
            this.ucChamp10.RG_Validation = null;
            this.ucChamp10.Size = new System.Drawing.Size(139, 28);
            this.ucChamp10.TabIndex = 22;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Masked;
            this.ucChamp10.ucWarning = this.ucWarning7;
            // 
            // ucWarning5
            // 
            this.ucWarning5.infoOrigine = "des paramètres du logiciel";
            this.ucWarning5.infoTitle = "Localité ou libellé cedex";
            this.ucWarning5.Location = new System.Drawing.Point(661, 596);
            this.ucWarning5.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning5.Name = "ucWarning5";
            this.ucWarning5.Size = new System.Drawing.Size(15, 28);
            this.ucWarning5.TabIndex = 76;
            this.ucWarning5.TabStop = false;
            this.ucWarning5.ucChamp = this.ucChamp12;
            // 
            // ucChamp12
            // 
            this.ucChamp12.alwaysDropped = false;
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp12.blancSiZero = false;
            this.ucChamp12.border = false;
            this.ucChamp12.borderColor = System.Drawing.Color.Black;
            this.ucChamp12.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp12.codeChamp = "siege_loc";
            this.ucChamp12.codeChampXML = "";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.helpText = null;
            this.ucChamp12.hidden = false;
            this.ucChamp12.includeToGetFormData = true;
            this.ucChamp12.inputLimitedToWidth = true;
            this.ucChamp12.label = null;
            this.ucChamp12.libLORROZA = "Localité";
            this.ucChamp12.listItems = null;
            this.ucChamp12.Location = new System.Drawing.Point(358, 597);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.mask = null;
            this.ucChamp12.maxLength = 0;
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.required = true;
            this.ucChamp12.RG_Validation = null;
            this.ucChamp12.Size = new System.Drawing.Size(300, 25);
            this.ucChamp12.TabIndex = 21;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp12.ucWarning = this.ucWarning5;
            // 
            // ucWarning4
            // 
            this.ucWarning4.infoOrigine = "des paramètres du logiciel";
            this.ucWarning4.infoTitle = "Code postal ou code cedex";
            this.ucWarning4.Location = new System.Drawing.Point(339, 596);
            this.ucWarning4.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning4.Name = "ucWarning4";
            this.ucWarning4.Size = new System.Drawing.Size(15, 28);
            this.ucWarning4.TabIndex = 75;
            this.ucWarning4.TabStop = false;
            this.ucWarning4.ucChamp = this.ucChamp11;
            // 
            // ucChamp11
            // 
            this.ucChamp11.alwaysDropped = false;
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp11.blancSiZero = false;
            this.ucChamp11.border = false;
            this.ucChamp11.borderColor = System.Drawing.Color.Black;
            this.ucChamp11.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp11.codeChamp = "siege_cp";
            this.ucChamp11.codeChampXML = "codepostalcadreA";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.helpText = null;
            this.ucChamp11.hidden = false;
            this.ucChamp11.includeToGetFormData = true;
            this.ucChamp11.inputLimitedToWidth = true;
            this.ucChamp11.label = null;
            this.ucChamp11.libLORROZA = "Code postal";
            this.ucChamp11.listItems = null;
            this.ucChamp11.Location = new System.Drawing.Point(277, 597);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.mask = "";
            this.ucChamp11.maxLength = 5;
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.required = true;
            this.ucChamp11.RG_Validation = null;
            this.ucChamp11.Size = new System.Drawing.Size(60, 25);
            this.ucChamp11.TabIndex = 20;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp11.ucWarning = this.ucWarning4;
            // 
            // ucWarning3
            // 
            this.ucWarning3.infoOrigine = "des paramètres du logiciel";
            this.ucWarning3.infoTitle = "Adresse du siège";
            this.ucWarning3.Location = new System.Drawing.Point(920, 563);
            this.ucWarning3.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning3.Name = "ucWarning3";
            this.ucWarning3.Size = new System.Drawing.Size(15, 28);
            this.ucWarning3.TabIndex = 74;
            this.ucWarning3.TabStop = false;
            this.ucWarning3.ucChamp = this.ucChamp9;
            // 
            // ucChamp9
            // 
            this.ucChamp9.alwaysDropped = false;
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp9.blancSiZero = false;
            this.ucChamp9.border = false;
            this.ucChamp9.borderColor = System.Drawing.Color.Black;
            this.ucChamp9.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp9.codeChamp = "siege_adresse";
            this.ucChamp9.codeChampXML = "numeroetlibellelavoie";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.helpText = null;
            this.ucChamp9.hidden = false;
            this.ucChamp9.includeToGetFormData = true;
            this.ucChamp9.inputLimitedToWidth = true;
            this.ucChamp9.label = null;
            this.ucChamp9.libLORROZA = "Numéro et libellé de la voie";
            this.ucChamp9.listItems = null;
            this.ucChamp9.Location = new System.Drawing.Point(277, 563);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.mask = null;
            this.ucChamp9.maxLength = 38;
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.required = true;
            this.ucChamp9.RG_Validation = null;
            this.ucChamp9.Size = new System.Drawing.Size(640, 27);
            this.ucChamp9.TabIndex = 19;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp9.ucWarning = this.ucWarning3;
            // 
            // ucWarning2
            // 
            this.ucWarning2.infoOrigine = "des paramètres du logiciel";
            this.ucWarning2.infoTitle = "Raison sociale ou dénomination (seconde ligne)";
            this.ucWarning2.Location = new System.Drawing.Point(920, 530);
            this.ucWarning2.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning2.Name = "ucWarning2";
            this.ucWarning2.Size = new System.Drawing.Size(15, 28);
            this.ucWarning2.TabIndex = 73;
            this.ucWarning2.TabStop = false;
            this.ucWarning2.ucChamp = this.ucChamp8;
            // 
            // ucChamp8
            // 
            this.ucChamp8.alwaysDropped = false;
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp8.blancSiZero = false;
            this.ucChamp8.border = false;
            this.ucChamp8.borderColor = System.Drawing.Color.Black;
            this.ucChamp8.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp8.codeChamp = "raisonSociale_ligne2";
            this.ucChamp8.codeChampXML = "entreebatimentimmeubleresidencezi";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.helpText = null;
            this.ucChamp8.hidden = false;
            this.ucChamp8.includeToGetFormData = true;
            this.ucChamp8.inputLimitedToWidth = true;
            this.ucChamp8.label = null;
            this.ucChamp8.libLORROZA = "Entrée, batiment, immeuble, résidence, ZI";
            this.ucChamp8.listItems = null;
            this.ucChamp8.Location = new System.Drawing.Point(277, 530);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.mask = null;
            this.ucChamp8.maxLength = 38;
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.required = false;
            this.ucChamp8.RG_Validation = null;
            this.ucChamp8.Size = new System.Drawing.Size(640, 27);
            this.ucChamp8.TabIndex = 18;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp8.ucWarning = this.ucWarning2;
            // 
            // ucWarning1
            // 
            this.ucWarning1.infoOrigine = "des paramètres du logiciel";
            this.ucWarning1.infoTitle = "Raison sociale ou dénomination";
            this.ucWarning1.Location = new System.Drawing.Point(920, 497);
            this.ucWarning1.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning1.Name = "ucWarning1";
            this.ucWarning1.Size = new System.Drawing.Size(15, 28);
            this.ucWarning1.TabIndex = 72;
            this.ucWarning1.TabStop = false;
            this.ucWarning1.ucChamp = this.ucChamp7;
            // 
            // ucChamp7
            // 
            this.ucChamp7.alwaysDropped = false;
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp7.blancSiZero = false;
            this.ucChamp7.border = false;
            this.ucChamp7.borderColor = System.Drawing.Color.Black;
            this.ucChamp7.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp7.codeChamp = "raisonSociale_ligne1";
            this.ucChamp7.codeChampXML = "raisonsocialeoudenomination";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.helpText = null;
            this.ucChamp7.hidden = false;
            this.ucChamp7.includeToGetFormData = true;
            this.ucChamp7.inputLimitedToWidth = true;
            this.ucChamp7.label = null;
            this.ucChamp7.libLORROZA = "Raison sociale ou dénomination";
            this.ucChamp7.listItems = null;
            this.ucChamp7.Location = new System.Drawing.Point(277, 497);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.mask = null;
            this.ucChamp7.maxLength = 0;
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.required = false;
            this.ucChamp7.RG_Validation = null;
            this.ucChamp7.Size = new System.Drawing.Size(640, 27);
            this.ucChamp7.TabIndex = 17;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp7.ucWarning = this.ucWarning1;
            // 
            // ucWarning6
            // 
            this.ucWarning6.infoOrigine = "des paramètres du logiciel";
            this.ucWarning6.infoTitle = "Nom du titulaire de l\'office (individuel)";
            this.ucWarning6.Location = new System.Drawing.Point(920, 464);
            this.ucWarning6.Margin = new System.Windows.Forms.Padding(4);
            this.ucWarning6.Name = "ucWarning6";
            this.ucWarning6.Size = new System.Drawing.Size(15, 28);
            this.ucWarning6.TabIndex = 71;
            this.ucWarning6.TabStop = false;
            this.ucWarning6.ucChamp = this.ucChamp6;
            // 
            // ucChamp6
            // 
            this.ucChamp6.alwaysDropped = false;
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = false;
            this.ucChamp6.border = false;
            this.ucChamp6.borderColor = System.Drawing.Color.Black;
            this.ucChamp6.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp6.codeChamp = "titulaire_nom";
            this.ucChamp6.codeChampXML = "nomtitulaireoffice";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.helpText = null;
            this.ucChamp6.hidden = false;
            this.ucChamp6.includeToGetFormData = true;
            this.ucChamp6.inputLimitedToWidth = true;
            this.ucChamp6.label = null;
            this.ucChamp6.libLORROZA = "Nom du titulaire de l\'office (individuel)";
            this.ucChamp6.listItems = null;
            this.ucChamp6.Location = new System.Drawing.Point(277, 464);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.mask = null;
            this.ucChamp6.maxLength = 0;
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.required = false;
            this.ucChamp6.RG_Validation = null;
            this.ucChamp6.Size = new System.Drawing.Size(640, 27);
            this.ucChamp6.TabIndex = 16;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp6.ucWarning = this.ucWarning6;
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = System.Drawing.Color.Black;
            this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp1.codeChamp = "nbre_parts";
            this.ucChamp1.codeChampXML = "nbpartsactioncapitalsocialsociete";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.helpText = new string[] {
        "Nombre de parts ou d\'actions composant le capital social de la société égal au to" +
            "tal du nombre de parts ou d\'actions à la date de la clôture de l\'exercice comptab" +
            "le des cadres D1/D2."};
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = true;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "Nombre de parts ou d\'actions composant le capital social de la société";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new System.Drawing.Point(759, 815);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 10;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.required = true;
            this.ucChamp1.RG_Validation = "";
            this.ucChamp1.Size = new System.Drawing.Size(123, 27);
            this.ucChamp1.TabIndex = 31;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp1.ucWarning = null;
            // 
            // ucChamp45
            // 
            this.ucChamp45.alwaysDropped = false;
            this.ucChamp45.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp45.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp45.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(231)))), ((int)(((byte)(245)))));
            this.ucChamp45.blancSiZero = false;
            this.ucChamp45.border = false;
            this.ucChamp45.borderColor = System.Drawing.Color.Black;
            this.ucChamp45.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp45.codeChamp = "logicielRecepisse";
            this.ucChamp45.codeChampXML = "norecepisselogicielcomptable";
            this.ucChamp45.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé;
            this.ucChamp45.Enabled = false;
            this.ucChamp45.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp45.helpText = null;
            this.ucChamp45.hidden = false;
            this.ucChamp45.includeToGetFormData = true;
            this.ucChamp45.inputLimitedToWidth = true;
            this.ucChamp45.label = null;
            this.ucChamp45.libLORROZA = "";
            this.ucChamp45.listItems = null;
            this.ucChamp45.Location = new System.Drawing.Point(801, 1194);
            this.ucChamp45.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
            this.ucChamp45.mask = null;
            this.ucChamp45.maxLength = 0;
            this.ucChamp45.Name = "ucChamp45";
            this.ucChamp45.required = false;
            this.ucChamp45.RG_Validation = null;
            this.ucChamp45.Size = new System.Drawing.Size(112, 22);
            this.ucChamp45.TabIndex = 70;
            this.ucChamp45.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp45.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp45.ucWarning = null;
            // 
            // ucChamp44
            // 
            this.ucChamp44.alwaysDropped = false;
            this.ucChamp44.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp44.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp44.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(231)))), ((int)(((byte)(245)))));
            this.ucChamp44.blancSiZero = false;
            this.ucChamp44.border = false;
            this.ucChamp44.borderColor = System.Drawing.Color.Black;
            this.ucChamp44.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp44.codeChamp = "logicielVersion";
            this.ucChamp44.codeChampXML = "noversion";
            this.ucChamp44.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé;
            this.ucChamp44.Enabled = false;
            this.ucChamp44.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp44.helpText = null;
            this.ucChamp44.hidden = false;
            this.ucChamp44.includeToGetFormData = true;
            this.ucChamp44.inputLimitedToWidth = true;
            this.ucChamp44.label = null;
            this.ucChamp44.libLORROZA = "";
            this.ucChamp44.listItems = null;
            this.ucChamp44.Location = new System.Drawing.Point(629, 1194);
            this.ucChamp44.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
            this.ucChamp44.mask = null;
            this.ucChamp44.maxLength = 0;
            this.ucChamp44.Name = "ucChamp44";
            this.ucChamp44.required = false;
            this.ucChamp44.RG_Validation = null;
            this.ucChamp44.Size = new System.Drawing.Size(62, 22);
            this.ucChamp44.TabIndex = 69;
            this.ucChamp44.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp44.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp44.ucWarning = null;
            // 
            // ucChamp43
            // 
            this.ucChamp43.alwaysDropped = false;
            this.ucChamp43.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp43.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp43.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(231)))), ((int)(((byte)(245)))));
            this.ucChamp43.blancSiZero = false;
            this.ucChamp43.border = false;
            this.ucChamp43.borderColor = System.Drawing.Color.Black;
            this.ucChamp43.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp43.codeChamp = "logicielNom";
            this.ucChamp43.codeChampXML = "nomlogiciel";
            this.ucChamp43.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé;
            this.ucChamp43.Enabled = false;
            this.ucChamp43.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp43.helpText = null;
            this.ucChamp43.hidden = false;
            this.ucChamp43.includeToGetFormData = true;
            this.ucChamp43.inputLimitedToWidth = true;
            this.ucChamp43.label = null;
            this.ucChamp43.libLORROZA = "";
            this.ucChamp43.listItems = null;
            this.ucChamp43.Location = new System.Drawing.Point(214, 1194);
            this.ucChamp43.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
            this.ucChamp43.mask = null;
            this.ucChamp43.maxLength = 0;
            this.ucChamp43.Name = "ucChamp43";
            this.ucChamp43.required = false;
            this.ucChamp43.RG_Validation = null;
            this.ucChamp43.Size = new System.Drawing.Size(309, 22);
            this.ucChamp43.TabIndex = 68;
            this.ucChamp43.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp43.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp43.ucWarning = null;
            // 
            // ucChamp42
            // 
            this.ucChamp42.alwaysDropped = false;
            this.ucChamp42.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp42.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp42.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp42.blancSiZero = false;
            this.ucChamp42.border = false;
            this.ucChamp42.borderColor = System.Drawing.Color.Black;
            this.ucChamp42.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp42.codeChamp = "equiv_plein";
            this.ucChamp42.codeChampXML = "equivalenttempspleinenfindexercice";
            this.ucChamp42.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp42.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp42.helpText = new string[] {
        "Cumul de toutes les catégories temps plein et temps partiel confondues."};
            this.ucChamp42.hidden = false;
            this.ucChamp42.includeToGetFormData = true;
            this.ucChamp42.inputLimitedToWidth = true;
            this.ucChamp42.label = null;
            this.ucChamp42.libLORROZA = "Equivalent Temps plein en fin d\'exercice";
            this.ucChamp42.listItems = null;
            this.ucChamp42.Location = new System.Drawing.Point(672, 1142);
            this.ucChamp42.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp42.mask = null;
            this.ucChamp42.maxLength = 6;
            this.ucChamp42.Name = "ucChamp42";
            this.ucChamp42.required = true;
            this.ucChamp42.RG_Validation = "";
            this.ucChamp42.Size = new System.Drawing.Size(78, 22);
            this.ucChamp42.TabIndex = 65;
            this.ucChamp42.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp42.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp42.ucWarning = null;
            // 
            // ucChamp41
            // 
            this.ucChamp41.alwaysDropped = false;
            this.ucChamp41.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp41.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp41.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp41.blancSiZero = false;
            this.ucChamp41.border = false;
            this.ucChamp41.borderColor = System.Drawing.Color.Black;
            this.ucChamp41.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp41.codeChamp = "autre_plein_partiel";
            this.ucChamp41.codeChampXML = "autrespersonnesappointees";
            this.ucChamp41.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp41.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp41.helpText = new string[] {
        "Autres personnes appointées, HORS CRPCEN."};
            this.ucChamp41.hidden = false;
            this.ucChamp41.includeToGetFormData = true;
            this.ucChamp41.inputLimitedToWidth = true;
            this.ucChamp41.label = null;
            this.ucChamp41.libLORROZA = "Autres personnes appointées";
            this.ucChamp41.listItems = null;
            this.ucChamp41.Location = new System.Drawing.Point(824, 1087);
            this.ucChamp41.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp41.mask = null;
            this.ucChamp41.maxLength = 3;
            this.ucChamp41.Name = "ucChamp41";
            this.ucChamp41.required = true;
            this.ucChamp41.RG_Validation = "";
            this.ucChamp41.Size = new System.Drawing.Size(41, 22);
            this.ucChamp41.TabIndex = 66;
            this.ucChamp41.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp41.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp41.ucWarning = null;
            // 
            // ucChamp38
            // 
            this.ucChamp38.alwaysDropped = false;
            this.ucChamp38.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp38.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp38.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp38.blancSiZero = false;
            this.ucChamp38.border = false;
            this.ucChamp38.borderColor = System.Drawing.Color.Black;
            this.ucChamp38.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp38.codeChamp = "employe_partiel";
            this.ucChamp38.codeChampXML = "employestpspartiel";
            this.ucChamp38.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp38.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp38.helpText = null;
            this.ucChamp38.hidden = false;
            this.ucChamp38.includeToGetFormData = true;
            this.ucChamp38.inputLimitedToWidth = true;
            this.ucChamp38.label = null;
            this.ucChamp38.libLORROZA = "Employés tps partiel";
            this.ucChamp38.listItems = null;
            this.ucChamp38.Location = new System.Drawing.Point(709, 1105);
            this.ucChamp38.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp38.mask = null;
            this.ucChamp38.maxLength = 3;
            this.ucChamp38.Name = "ucChamp38";
            this.ucChamp38.required = true;
            this.ucChamp38.RG_Validation = "";
            this.ucChamp38.Size = new System.Drawing.Size(41, 22);
            this.ucChamp38.TabIndex = 64;
            this.ucChamp38.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp38.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp38.ucWarning = null;
            // 
            // ucChamp39
            // 
            this.ucChamp39.alwaysDropped = false;
            this.ucChamp39.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp39.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp39.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp39.blancSiZero = false;
            this.ucChamp39.border = false;
            this.ucChamp39.borderColor = System.Drawing.Color.Black;
            this.ucChamp39.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp39.codeChamp = "employe_plein";
            this.ucChamp39.codeChampXML = "employestpsplein";
            this.ucChamp39.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp39.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp39.helpText = null;
            this.ucChamp39.hidden = false;
            this.ucChamp39.includeToGetFormData = true;
            this.ucChamp39.inputLimitedToWidth = true;
            this.ucChamp39.label = null;
            this.ucChamp39.libLORROZA = "Employés tps plein";
            this.ucChamp39.listItems = null;
            this.ucChamp39.Location = new System.Drawing.Point(709, 1077);
            this.ucChamp39.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp39.mask = null;
            this.ucChamp39.maxLength = 3;
            this.ucChamp39.Name = "ucChamp39";
            this.ucChamp39.required = true;
            this.ucChamp39.RG_Validation = "";
            this.ucChamp39.Size = new System.Drawing.Size(41, 22);
            this.ucChamp39.TabIndex = 63;
            this.ucChamp39.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp39.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp39.ucWarning = null;
            // 
            // ucChamp36
            // 
            this.ucChamp36.alwaysDropped = false;
            this.ucChamp36.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp36.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp36.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp36.blancSiZero = false;
            this.ucChamp36.border = false;
            this.ucChamp36.borderColor = System.Drawing.Color.Black;
            this.ucChamp36.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp36.codeChamp = "tech_partiel";
            this.ucChamp36.codeChampXML = "autrestechnicienstpspartiel";
            this.ucChamp36.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp36.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp36.helpText = null;
            this.ucChamp36.hidden = false;
            this.ucChamp36.includeToGetFormData = true;
            this.ucChamp36.inputLimitedToWidth = true;
            this.ucChamp36.label = null;
            this.ucChamp36.libLORROZA = "Autres techniciens tps partiel\t";
            this.ucChamp36.listItems = null;
            this.ucChamp36.Location = new System.Drawing.Point(604, 1105);
            this.ucChamp36.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp36.mask = null;
            this.ucChamp36.maxLength = 3;
            this.ucChamp36.Name = "ucChamp36";
            this.ucChamp36.required = true;
            this.ucChamp36.RG_Validation = "";
            this.ucChamp36.Size = new System.Drawing.Size(41, 22);
            this.ucChamp36.TabIndex = 62;
            this.ucChamp36.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp36.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp36.ucWarning = null;
            // 
            // ucChamp37
            // 
            this.ucChamp37.alwaysDropped = false;
            this.ucChamp37.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp37.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp37.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp37.blancSiZero = false;
            this.ucChamp37.border = false;
            this.ucChamp37.borderColor = System.Drawing.Color.Black;
            this.ucChamp37.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp37.codeChamp = "tech_plein";
            this.ucChamp37.codeChampXML = "autrestechnicienstpsplein";
            this.ucChamp37.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp37.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp37.helpText = null;
            this.ucChamp37.hidden = false;
            this.ucChamp37.includeToGetFormData = true;
            this.ucChamp37.inputLimitedToWidth = true;
            this.ucChamp37.label = null;
            this.ucChamp37.libLORROZA = "Autres techniciens tps plein";
            this.ucChamp37.listItems = null;
            this.ucChamp37.Location = new System.Drawing.Point(604, 1077);
            this.ucChamp37.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp37.mask = null;
            this.ucChamp37.maxLength = 3;
            this.ucChamp37.Name = "ucChamp37";
            this.ucChamp37.required = true;
            this.ucChamp37.RG_Validation = "";
            this.ucChamp37.Size = new System.Drawing.Size(41, 22);
            this.ucChamp37.TabIndex = 61;
            this.ucChamp37.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp37.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp37.ucWarning = null;
            // 
            // ucChamp34
            // 
            this.ucChamp34.alwaysDropped = false;
            this.ucChamp34.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp34.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp34.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp34.blancSiZero = false;
            this.ucChamp34.border = false;
            this.ucChamp34.borderColor = System.Drawing.Color.Black;
            this.ucChamp34.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp34.codeChamp = "cadre_partiel";
            this.ucChamp34.codeChampXML = "autrescadrestpspartiel";
            this.ucChamp34.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp34.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp34.helpText = null;
            this.ucChamp34.hidden = false;
            this.ucChamp34.includeToGetFormData = true;
            this.ucChamp34.inputLimitedToWidth = true;
            this.ucChamp34.label = null;
            this.ucChamp34.libLORROZA = "Autres cadres tps partiel";
            this.ucChamp34.listItems = null;
            this.ucChamp34.Location = new System.Drawing.Point(498, 1105);
            this.ucChamp34.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp34.mask = null;
            this.ucChamp34.maxLength = 3;
            this.ucChamp34.Name = "ucChamp34";
            this.ucChamp34.required = true;
            this.ucChamp34.RG_Validation = "";
            this.ucChamp34.Size = new System.Drawing.Size(41, 22);
            this.ucChamp34.TabIndex = 60;
            this.ucChamp34.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp34.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp34.ucWarning = null;
            // 
            // ucChamp35
            // 
            this.ucChamp35.alwaysDropped = false;
            this.ucChamp35.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp35.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp35.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp35.blancSiZero = false;
            this.ucChamp35.border = false;
            this.ucChamp35.borderColor = System.Drawing.Color.Black;
            this.ucChamp35.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp35.codeChamp = "cadre_plein";
            this.ucChamp35.codeChampXML = "autrescadrestpsplein";
            this.ucChamp35.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp35.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp35.helpText = null;
            this.ucChamp35.hidden = false;
            this.ucChamp35.includeToGetFormData = true;
            this.ucChamp35.inputLimitedToWidth = true;
            this.ucChamp35.label = null;
            this.ucChamp35.libLORROZA = "Autres cadres tps plein";
            this.ucChamp35.listItems = null;
            this.ucChamp35.Location = new System.Drawing.Point(498, 1077);
            this.ucChamp35.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp35.mask = null;
            this.ucChamp35.maxLength = 3;
            this.ucChamp35.Name = "ucChamp35";
            this.ucChamp35.required = true;
            this.ucChamp35.RG_Validation = "";
            this.ucChamp35.Size = new System.Drawing.Size(41, 22);
            this.ucChamp35.TabIndex = 59;
            this.ucChamp35.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp35.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp35.ucWarning = null;
            // 
            // ucChamp32
            // 
            this.ucChamp32.alwaysDropped = false;
            this.ucChamp32.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp32.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp32.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp32.blancSiZero = false;
            this.ucChamp32.border = false;
            this.ucChamp32.borderColor = System.Drawing.Color.Black;
            this.ucChamp32.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp32.codeChamp = "notStag_partiel";
            this.ucChamp32.codeChampXML = "notstagiairestpspartiel";
            this.ucChamp32.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp32.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp32.helpText = null;
            this.ucChamp32.hidden = false;
            this.ucChamp32.includeToGetFormData = true;
            this.ucChamp32.inputLimitedToWidth = true;
            this.ucChamp32.label = null;
            this.ucChamp32.libLORROZA = "Not. stagiaires tps partiel";
            this.ucChamp32.listItems = null;
            this.ucChamp32.Location = new System.Drawing.Point(394, 1105);
            this.ucChamp32.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp32.mask = null;
            this.ucChamp32.maxLength = 2;
            this.ucChamp32.Name = "ucChamp32";
            this.ucChamp32.required = true;
            this.ucChamp32.RG_Validation = "";
            this.ucChamp32.Size = new System.Drawing.Size(41, 22);
            this.ucChamp32.TabIndex = 58;
            this.ucChamp32.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp32.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp32.ucWarning = null;
            // 
            // ucChamp33
            // 
            this.ucChamp33.alwaysDropped = false;
            this.ucChamp33.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp33.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp33.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp33.blancSiZero = false;
            this.ucChamp33.border = false;
            this.ucChamp33.borderColor = System.Drawing.Color.Black;
            this.ucChamp33.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp33.codeChamp = "notStag_plein";
            this.ucChamp33.codeChampXML = "notstagiairestpsplein";
            this.ucChamp33.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp33.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp33.helpText = null;
            this.ucChamp33.hidden = false;
            this.ucChamp33.includeToGetFormData = true;
            this.ucChamp33.inputLimitedToWidth = true;
            this.ucChamp33.label = null;
            this.ucChamp33.libLORROZA = "Not. stagiaires tps plein";
            this.ucChamp33.listItems = null;
            this.ucChamp33.Location = new System.Drawing.Point(394, 1077);
            this.ucChamp33.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp33.mask = null;
            this.ucChamp33.maxLength = 2;
            this.ucChamp33.Name = "ucChamp33";
            this.ucChamp33.required = true;
            this.ucChamp33.RG_Validation = "";
            this.ucChamp33.Size = new System.Drawing.Size(41, 22);
            this.ucChamp33.TabIndex = 57;
            this.ucChamp33.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp33.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp33.ucWarning = null;
            // 
            // ucChamp30
            // 
            this.ucChamp30.alwaysDropped = false;
            this.ucChamp30.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp30.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp30.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp30.blancSiZero = false;
            this.ucChamp30.border = false;
            this.ucChamp30.borderColor = System.Drawing.Color.Black;
            this.ucChamp30.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp30.codeChamp = "notAssist_partiel";
            this.ucChamp30.codeChampXML = "notassistanttpspartiel";
            this.ucChamp30.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp30.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp30.helpText = null;
            this.ucChamp30.hidden = false;
            this.ucChamp30.includeToGetFormData = true;
            this.ucChamp30.inputLimitedToWidth = true;
            this.ucChamp30.label = null;
            this.ucChamp30.libLORROZA = "Not. assistant tps partiel";
            this.ucChamp30.listItems = null;
            this.ucChamp30.Location = new System.Drawing.Point(289, 1105);
            this.ucChamp30.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp30.mask = null;
            this.ucChamp30.maxLength = 2;
            this.ucChamp30.Name = "ucChamp30";
            this.ucChamp30.required = true;
            this.ucChamp30.RG_Validation = "";
            this.ucChamp30.Size = new System.Drawing.Size(41, 22);
            this.ucChamp30.TabIndex = 56;
            this.ucChamp30.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp30.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp30.ucWarning = null;
            // 
            // ucChamp31
            // 
            this.ucChamp31.alwaysDropped = false;
            this.ucChamp31.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp31.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp31.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp31.blancSiZero = false;
            this.ucChamp31.border = false;
            this.ucChamp31.borderColor = System.Drawing.Color.Black;
            this.ucChamp31.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp31.codeChamp = "notAssist_plein";
            this.ucChamp31.codeChampXML = "notassistanttpsplein";
            this.ucChamp31.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp31.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp31.helpText = null;
            this.ucChamp31.hidden = false;
            this.ucChamp31.includeToGetFormData = true;
            this.ucChamp31.inputLimitedToWidth = true;
            this.ucChamp31.label = null;
            this.ucChamp31.libLORROZA = "Not. assistant tps plein";
            this.ucChamp31.listItems = null;
            this.ucChamp31.Location = new System.Drawing.Point(289, 1077);
            this.ucChamp31.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp31.mask = null;
            this.ucChamp31.maxLength = 2;
            this.ucChamp31.Name = "ucChamp31";
            this.ucChamp31.required = true;
            this.ucChamp31.RG_Validation = "";
            this.ucChamp31.Size = new System.Drawing.Size(41, 22);
            this.ucChamp31.TabIndex = 55;
            this.ucChamp31.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp31.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp31.ucWarning = null;
            // 
            // ucChamp29
            // 
            this.ucChamp29.alwaysDropped = false;
            this.ucChamp29.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp29.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp29.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp29.blancSiZero = false;
            this.ucChamp29.border = false;
            this.ucChamp29.borderColor = System.Drawing.Color.Black;
            this.ucChamp29.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp29.codeChamp = "notSal_partiel";
            this.ucChamp29.codeChampXML = "notsalariestpspartiel";
            this.ucChamp29.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp29.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp29.helpText = null;
            this.ucChamp29.hidden = false;
            this.ucChamp29.includeToGetFormData = true;
            this.ucChamp29.inputLimitedToWidth = true;
            this.ucChamp29.label = null;
            this.ucChamp29.libLORROZA = "Not. salariés tps partiel";
            this.ucChamp29.listItems = null;
            this.ucChamp29.Location = new System.Drawing.Point(185, 1105);
            this.ucChamp29.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp29.mask = null;
            this.ucChamp29.maxLength = 2;
            this.ucChamp29.Name = "ucChamp29";
            this.ucChamp29.required = true;
            this.ucChamp29.RG_Validation = "";
            this.ucChamp29.Size = new System.Drawing.Size(41, 22);
            this.ucChamp29.TabIndex = 54;
            this.ucChamp29.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp29.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp29.ucWarning = null;
            // 
            // ucChamp28
            // 
            this.ucChamp28.alwaysDropped = false;
            this.ucChamp28.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp28.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp28.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp28.blancSiZero = false;
            this.ucChamp28.border = false;
            this.ucChamp28.borderColor = System.Drawing.Color.Black;
            this.ucChamp28.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp28.codeChamp = "notSal_plein";
            this.ucChamp28.codeChampXML = "notsalariestpsplein";
            this.ucChamp28.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp28.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp28.helpText = null;
            this.ucChamp28.hidden = false;
            this.ucChamp28.includeToGetFormData = true;
            this.ucChamp28.inputLimitedToWidth = true;
            this.ucChamp28.label = null;
            this.ucChamp28.libLORROZA = "Not. salariés tps plein";
            this.ucChamp28.listItems = null;
            this.ucChamp28.Location = new System.Drawing.Point(185, 1077);
            this.ucChamp28.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp28.mask = null;
            this.ucChamp28.maxLength = 2;
            this.ucChamp28.Name = "ucChamp28";
            this.ucChamp28.required = true;
            this.ucChamp28.RG_Validation = "";
            this.ucChamp28.Size = new System.Drawing.Size(41, 22);
            this.ucChamp28.TabIndex = 53;
            this.ucChamp28.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp28.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp28.ucWarning = null;
            // 
            // ucChamp27
            // 
            this.ucChamp27.alwaysDropped = false;
            this.ucChamp27.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp27.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp27.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp27.blancSiZero = false;
            this.ucChamp27.border = false;
            this.ucChamp27.borderColor = System.Drawing.Color.Black;
            this.ucChamp27.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp27.codeChamp = "effectifCDD";
            this.ucChamp27.codeChampXML = "enCDD";
            this.ucChamp27.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp27.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp27.helpText = null;
            this.ucChamp27.hidden = false;
            this.ucChamp27.includeToGetFormData = true;
            this.ucChamp27.inputLimitedToWidth = true;
            this.ucChamp27.label = null;
            this.ucChamp27.libLORROZA = "Dont personnes sous contrat à durée déterminé (à l\'exclusion stagiaires)";
            this.ucChamp27.listItems = null;
            this.ucChamp27.Location = new System.Drawing.Point(712, 997);
            this.ucChamp27.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp27.mask = null;
            this.ucChamp27.maxLength = 3;
            this.ucChamp27.Name = "ucChamp27";
            this.ucChamp27.required = true;
            this.ucChamp27.RG_Validation = "RG10";
            this.ucChamp27.Size = new System.Drawing.Size(38, 27);
            this.ucChamp27.TabIndex = 52;
            this.ucChamp27.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp27.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp27.ucWarning = null;
            // 
            // ucChamp26
            // 
            this.ucChamp26.alwaysDropped = false;
            this.ucChamp26.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp26.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp26.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp26.blancSiZero = false;
            this.ucChamp26.border = false;
            this.ucChamp26.borderColor = System.Drawing.Color.Black;
            this.ucChamp26.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp26.codeChamp = "effectifTotal";
            this.ucChamp26.codeChampXML = "effectif";
            this.ucChamp26.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp26.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp26.helpText = null;
            this.ucChamp26.hidden = false;
            this.ucChamp26.includeToGetFormData = true;
            this.ucChamp26.inputLimitedToWidth = true;
            this.ucChamp26.label = null;
            this.ucChamp26.libLORROZA = "Effectif déclaré CRPCEN à la date de fin de période";
            this.ucChamp26.listItems = null;
            this.ucChamp26.Location = new System.Drawing.Point(363, 997);
            this.ucChamp26.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp26.mask = null;
            this.ucChamp26.maxLength = 3;
            this.ucChamp26.Name = "ucChamp26";
            this.ucChamp26.required = true;
            this.ucChamp26.RG_Validation = "";
            this.ucChamp26.Size = new System.Drawing.Size(38, 27);
            this.ucChamp26.TabIndex = 51;
            this.ucChamp26.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp26.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp26.ucWarning = null;
            // 
            // ucChamp25
            // 
            this.ucChamp25.alwaysDropped = false;
            this.ucChamp25.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp25.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp25.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp25.blancSiZero = false;
            this.ucChamp25.border = false;
            this.ucChamp25.borderColor = System.Drawing.Color.Black;
            this.ucChamp25.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp25.codeChamp = "nbre_notaires_sna";
            this.ucChamp25.codeChampXML = "nombrenotairessalariesnonassocies";
            this.ucChamp25.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp25.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp25.helpText = null;
            this.ucChamp25.hidden = false;
            this.ucChamp25.includeToGetFormData = true;
            this.ucChamp25.inputLimitedToWidth = true;
            this.ucChamp25.label = null;
            this.ucChamp25.libLORROZA = "Nombre de notaires salariés non associés";
            this.ucChamp25.listItems = null;
            this.ucChamp25.Location = new System.Drawing.Point(636, 942);
            this.ucChamp25.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp25.mask = null;
            this.ucChamp25.maxLength = 2;
            this.ucChamp25.Name = "ucChamp25";
            this.ucChamp25.required = true;
            this.ucChamp25.RG_Validation = "RG37";
            this.ucChamp25.Size = new System.Drawing.Size(40, 27);
            this.ucChamp25.TabIndex = 50;
            this.ucChamp25.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp25.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp25.ucWarning = null;
            // 
            // ucChamp22
            // 
            this.ucChamp22.alwaysDropped = false;
            this.ucChamp22.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp22.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp22.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp22.blancSiZero = false;
            this.ucChamp22.border = false;
            this.ucChamp22.borderColor = System.Drawing.Color.Black;
            this.ucChamp22.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp22.codeChamp = "periodeFin";
            this.ucChamp22.codeChampXML = "";
            this.ucChamp22.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp22.Enabled = false;
            this.ucChamp22.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp22.helpText = null;
            this.ucChamp22.hidden = false;
            this.ucChamp22.includeToGetFormData = true;
            this.ucChamp22.inputLimitedToWidth = false;
            this.ucChamp22.label = null;
            this.ucChamp22.libLORROZA = "";
            this.ucChamp22.listItems = null;
            this.ucChamp22.Location = new System.Drawing.Point(185, 880);
            this.ucChamp22.Margin = new System.Windows.Forms.Padding(4, 3, 4, 3);
            this.ucChamp22.mask = null;
            this.ucChamp22.maxLength = 0;
            this.ucChamp22.Name = "ucChamp22";
            this.ucChamp22.required = false;
            this.ucChamp22.RG_Validation = null;
            this.ucChamp22.Size = new System.Drawing.Size(123, 27);
            this.ucChamp22.TabIndex = 47;
            this.ucChamp22.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp22.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp22.ucWarning = null;
            // 
            // ucChamp24
            // 
            this.ucChamp24.alwaysDropped = false;
            this.ucChamp24.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp24.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp24.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp24.blancSiZero = false;
            this.ucChamp24.border = false;
            this.ucChamp24.borderColor = System.Drawing.Color.Black;
            this.ucChamp24.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp24.codeChamp = "nbre_notaires_industrie";
            this.ucChamp24.codeChampXML = "dontnotairesassociesenindustrieseulement";
            this.ucChamp24.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp24.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp24.helpText = null;
            this.ucChamp24.hidden = false;
            this.ucChamp24.includeToGetFormData = true;
            this.ucChamp24.inputLimitedToWidth = true;
            this.ucChamp24.label = null;
            this.ucChamp24.libLORROZA = "Dont notaires associés en industrie seulement";
            this.ucChamp24.listItems = null;
            this.ucChamp24.Location = new System.Drawing.Point(423, 941);
            this.ucChamp24.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp24.mask = null;
            this.ucChamp24.maxLength = 2;
            this.ucChamp24.Name = "ucChamp24";
            this.ucChamp24.required = true;
            this.ucChamp24.RG_Validation = "RG8";
            this.ucChamp24.Size = new System.Drawing.Size(45, 27);
            this.ucChamp24.TabIndex = 49;
            this.ucChamp24.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp24.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp24.ucWarning = null;
            // 
            // ucChamp23
            // 
            this.ucChamp23.alwaysDropped = false;
            this.ucChamp23.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp23.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp23.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp23.blancSiZero = false;
            this.ucChamp23.border = false;
            this.ucChamp23.borderColor = System.Drawing.Color.Black;
            this.ucChamp23.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp23.codeChamp = "nbre_notaires";
            this.ucChamp23.codeChampXML = "horsnotairessalaries";
            this.ucChamp23.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp23.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp23.helpText = null;
            this.ucChamp23.hidden = false;
            this.ucChamp23.includeToGetFormData = true;
            this.ucChamp23.inputLimitedToWidth = true;
            this.ucChamp23.label = null;
            this.ucChamp23.libLORROZA = "Nombres de notaires hors notaires salariés";
            this.ucChamp23.listItems = null;
            this.ucChamp23.Location = new System.Drawing.Point(189, 941);
            this.ucChamp23.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp23.mask = null;
            this.ucChamp23.maxLength = 2;
            this.ucChamp23.Name = "ucChamp23";
            this.ucChamp23.required = true;
            this.ucChamp23.RG_Validation = "RG7";
            this.ucChamp23.Size = new System.Drawing.Size(46, 27);
            this.ucChamp23.TabIndex = 48;
            this.ucChamp23.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp23.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp23.ucWarning = null;
            // 
            // ucChamp20
            // 
            this.ucChamp20.alwaysDropped = false;
            this.ucChamp20.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp20.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp20.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp20.blancSiZero = false;
            this.ucChamp20.border = false;
            this.ucChamp20.borderColor = System.Drawing.Color.Black;
            this.ucChamp20.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp20.codeChamp = "nbre_sdn";
            this.ucChamp20.codeChampXML = "nombredofficeslasdn";
            this.ucChamp20.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp20.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp20.helpText = null;
            this.ucChamp20.hidden = true;
            this.ucChamp20.includeToGetFormData = true;
            this.ucChamp20.inputLimitedToWidth = true;
            this.ucChamp20.label = this.lblSDN;
            this.ucChamp20.libLORROZA = "Nombre d\'offices de la SDN";
            this.ucChamp20.listItems = null;
            this.ucChamp20.Location = new System.Drawing.Point(495, 782);
            this.ucChamp20.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp20.mask = null;
            this.ucChamp20.maxLength = 2;
            this.ucChamp20.Name = "ucChamp20";
            this.ucChamp20.required = true;
            this.ucChamp20.RG_Validation = "RG5";
            this.ucChamp20.Size = new System.Drawing.Size(255, 20);
            this.ucChamp20.TabIndex = 29;
            this.ucChamp20.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp20.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp20.ucWarning = null;
            this.ucChamp20.Visible = false;
            // 
            // lblSDN
            // 
            this.lblSDN.AutoSize = true;
            this.lblSDN.BackColor = System.Drawing.Color.DimGray;
            this.lblSDN.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSDN.Location = new System.Drawing.Point(535, 863);
            this.lblSDN.Name = "lblSDN";
            this.lblSDN.Size = new System.Drawing.Size(159, 15);
            this.lblSDN.TabIndex = 31;
            this.lblSDN.Text = "Nombre d\'offices de la SDN";
            this.lblSDN.Visible = false;
            // 
            // ucChamp19
            // 
            this.ucChamp19.alwaysDropped = false;
            this.ucChamp19.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp19.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp19.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp19.blancSiZero = false;
            this.ucChamp19.border = false;
            this.ucChamp19.borderColor = System.Drawing.Color.Black;
            this.ucChamp19.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp19.codeChamp = "office_regimeFiscal";
            this.ucChamp19.codeChampXML = "regimefiscal";
            this.ucChamp19.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp19.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp19.helpText = null;
            this.ucChamp19.hidden = false;
            this.ucChamp19.includeToGetFormData = true;
            this.ucChamp19.inputLimitedToWidth = true;
            this.ucChamp19.label = null;
            this.ucChamp19.libLORROZA = "";
            this.ucChamp19.listItems = new string[] {
        "IR",
        "IS"};
            this.ucChamp19.Location = new System.Drawing.Point(774, 755);
            this.ucChamp19.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp19.mask = null;
            this.ucChamp19.maxLength = 0;
            this.ucChamp19.Name = "ucChamp19";
            this.ucChamp19.required = false;
            this.ucChamp19.RG_Validation = null;
            this.ucChamp19.Size = new System.Drawing.Size(108, 27);
            this.ucChamp19.TabIndex = 30;
            this.ucChamp19.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp19.typeChamp = TALDERA.ucChamp.typeChampEnum.Liste;
            this.ucChamp19.ucWarning = null;
            // 
            // ucChamp18
            // 
            this.ucChamp18.alwaysDropped = true;
            this.ucChamp18.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp18.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp18.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp18.blancSiZero = false;
            this.ucChamp18.border = false;
            this.ucChamp18.borderColor = System.Drawing.Color.Black;
            this.ucChamp18.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp18.codeChamp = "office_type";
            this.ucChamp18.codeChampXML = "typedoffice";
            this.ucChamp18.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp18.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp18.helpText = null;
            this.ucChamp18.hidden = false;
            this.ucChamp18.includeToGetFormData = true;
            this.ucChamp18.inputLimitedToWidth = true;
            this.ucChamp18.label = null;
            this.ucChamp18.libLORROZA = "";
            this.ucChamp18.listItems = new string[] {
        "Office Individuel",
        "SCP",
        "SELAFA",
        "SELARL",
        "SELCA",
        "SELAS",
        "SELASU",
        "SDN"};
            this.ucChamp18.Location = new System.Drawing.Point(495, 755);
            this.ucChamp18.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp18.mask = null;
            this.ucChamp18.maxLength = 0;
            this.ucChamp18.Name = "ucChamp18";
            this.ucChamp18.required = false;
            this.ucChamp18.RG_Validation = null;
            this.ucChamp18.Size = new System.Drawing.Size(255, 27);
            this.ucChamp18.TabIndex = 28;
            this.ucChamp18.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp18.typeChamp = TALDERA.ucChamp.typeChampEnum.Liste;
            this.ucChamp18.ucWarning = null;
            this.ucChamp18.valueChangedEvent += new TALDERA.ucChamp.valueChangeEventHandler(this.ucChamp18_valueChangedEvent);
            // 
            // ucChamp17
            // 
            this.ucChamp17.alwaysDropped = false;
            this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = false;
            this.ucChamp17.border = false;
            this.ucChamp17.borderColor = System.Drawing.Color.Black;
            this.ucChamp17.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp17.codeChamp = "nbre_declarations";
            this.ucChamp17.codeChampXML = "nombredeclarationssuccession";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.helpText = null;
            this.ucChamp17.hidden = false;
            this.ucChamp17.includeToGetFormData = true;
            this.ucChamp17.inputLimitedToWidth = true;
            this.ucChamp17.label = null;
            this.ucChamp17.libLORROZA = "Nombre de déclarations de succession";
            this.ucChamp17.listItems = null;
            this.ucChamp17.Location = new System.Drawing.Point(277, 815);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.mask = null;
            this.ucChamp17.maxLength = 6;
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.required = true;
            this.ucChamp17.RG_Validation = "RG2";
            this.ucChamp17.Size = new System.Drawing.Size(123, 27);
            this.ucChamp17.TabIndex = 27;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp17.ucWarning = null;
            // 
            // ucChamp16
            // 
            this.ucChamp16.alwaysDropped = false;
            this.ucChamp16.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp16.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp16.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp16.blancSiZero = false;
            this.ucChamp16.border = false;
            this.ucChamp16.borderColor = System.Drawing.Color.Black;
            this.ucChamp16.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp16.codeChamp = "nbre_actes";
            this.ucChamp16.codeChampXML = "nombredactesaurepertoire";
            this.ucChamp16.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp16.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp16.helpText = null;
            this.ucChamp16.hidden = false;
            this.ucChamp16.includeToGetFormData = true;
            this.ucChamp16.inputLimitedToWidth = true;
            this.ucChamp16.label = null;
            this.ucChamp16.libLORROZA = "Nombre d’actes au répertoire (hors déclarations de succession)";
            this.ucChamp16.listItems = null;
            this.ucChamp16.Location = new System.Drawing.Point(277, 753);
            this.ucChamp16.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp16.mask = null;
            this.ucChamp16.maxLength = 6;
            this.ucChamp16.Name = "ucChamp16";
            this.ucChamp16.required = true;
            this.ucChamp16.RG_Validation = "RG1";
            this.ucChamp16.Size = new System.Drawing.Size(123, 27);
            this.ucChamp16.TabIndex = 26;
            this.ucChamp16.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp16.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp16.ucWarning = null;
            // 
            // ucHeaderFields1
            // 
            this.ucHeaderFields1.BackColor = System.Drawing.Color.White;
            this.ucHeaderFields1.canEdit = false;
            this.ucHeaderFields1.Location = new System.Drawing.Point(51, 413);
            this.ucHeaderFields1.Margin = new System.Windows.Forms.Padding(4);
            this.ucHeaderFields1.Name = "ucHeaderFields1";
            this.ucHeaderFields1.Size = new System.Drawing.Size(909, 41);
            this.ucHeaderFields1.TabIndex = 0;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.panel1);
            this.panel2.Location = new System.Drawing.Point(0, 20);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(966, 1388);
            this.panel2.TabIndex = 1;
            // 
            // ucPageUn
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Controls.Add(this.panel2);
            this.ForeColor = System.Drawing.Color.Black;
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "ucPageUn";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageUn_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        public ucPageUn()
        {
            InitializeComponent();
            try{
                this.label2.Text = "Version de schéma DAP v" + TALDERA.global.versionSchema.ToString().Substring(2,2);
            }catch{}
        }
        private void ucChamp18_valueChangedEvent(ucChamp ucChamp)
        {
            bool flag = ucChamp.getValue() == "SDN";
            ucChamp20.Visible = ucChamp20.Visible;
            ucChamp20.Refresh();
            ucChamp20.Visible = false;
            ucChamp20.Visible = flag;
            ucChamp20.hidden = !flag;
            ucChamp20.Refresh();
            global.data.fieldIncludeToGetData(ucChamp20.codeChamp, flag);
            forceDefinitive();
        }

        public void forceDefinitive()
        {
            bool def_nonchoisi = false;
            string strType = global.data.GetFieldValue("office_type").ToLower();
            if (strType == "office individuel" || strType == "sdn")
                def_nonchoisi = true;
            else
            {
                List<int> D1D2Nonzero = new List<int>();
                String strXML = "";
                decimal d = 0;
                for (int nD1 = 0; nD1 < global.data.AppDAP.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1.D1Count; nD1++)
                {
                    strXML = "d1[?1].nbpartsoudactionsclotureexercicecomptablecapital";
                    strXML = strXML.Replace("?1", (nD1 + 1).ToString());
                    d = global.StringToDecimal(global.data.GetFieldValueOnCodeChampXML(strXML));
                    if (d != 0 && !D1D2Nonzero.Contains(nD1))
                    {
                        D1D2Nonzero.Add(nD1);
                    }
                    strXML = "d1[?1].nbpartsoudactionsclotureexercicecomptableindustrie";
                    strXML = strXML.Replace("?1", (nD1 + 1).ToString());
                    decimal e = global.StringToDecimal(global.data.GetFieldValueOnCodeChampXML(strXML));
                    if (e != 0 && !D1D2Nonzero.Contains(nD1))
                    {
                        D1D2Nonzero.Add(nD1);
                    }
                }
                for (int nD2 = 0; nD2 < global.data.AppDAP.fDAP.ucPageDeux1.ucPageDeuxItemsContainer1.D2Count; nD2++)
                {
                    strXML = "d2[?1].nombrepartsoudactionsclotureexercice";
                    strXML = strXML.Replace("?1", (nD2 + 1).ToString());
                    d = global.StringToDecimal(global.data.GetFieldValueOnCodeChampXML(strXML));
                    if (d != 0)
                    {
                        D1D2Nonzero.Add(nD2);
                    }
                }
                if (D1D2Nonzero.Count == 1)
                {
                    def_nonchoisi = true;
                }
            }
            if (def_nonchoisi)
                ucChamp2.setValue("DEFINITIVE");
            ucChamp2.Enabled = !def_nonchoisi;
            if (ucChamp2.Enabled && global.data.GetFieldValue("office_statutdap") == "DEFINITIVE")
            {
                int numDAP_DEF = global.StringToLong(global.data.GetVarValue("numDAP_DEF"));
                ucChamp2.Enabled = numDAP_DEF == 0;
            }
        }

        private void ucPageUn_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel2.Width)
                panel2.Left = (this.Width - panel2.Width) / 2 -10;
            else
                panel2.Left = 0;
        }
    }
}
