namespace TALDERA
{
    partial class ucD1
    {
        /// <summary> 
        /// Variable nécessaire au concepteur.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Nettoyage des ressources utilisées.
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
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas 
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucD1));
            this.button1 = new System.Windows.Forms.Button();
            this.button2 = new System.Windows.Forms.Button();
            this.panelItemD1_1 = new System.Windows.Forms.Panel();
            this.listBox1 = new System.Windows.Forms.ListBox();
            this.lblSelon2 = new System.Windows.Forms.Label();
            this.lblSelon1 = new System.Windows.Forms.Label();
            this.ucDtFin = new TALDERA.ucChamp();
            this.ucDtDeb = new TALDERA.ucChamp();
            this.label2 = new System.Windows.Forms.Label();
            this.ucChamp4 = new TALDERA.ucChamp();
            this.ucChamp17 = new TALDERA.ucChamp();
            this.ucChamp3 = new TALDERA.ucChamp();
            this.ucStatut1 = new TALDERA.ucStatut();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.ucChampRef = new TALDERA.ucChamp();
            this.panelItemD1_2 = new System.Windows.Forms.Panel();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.panelTitreD1 = new System.Windows.Forms.Panel();
            this.ucChampSuite = new TALDERA.ucChamp();
            this.ucAddRemove1 = new TALDERA.ucAddRemove();
            this.panelItemD1_1.SuspendLayout();
            this.panelItemD1_2.SuspendLayout();
            this.panelTitreD1.SuspendLayout();
            this.SuspendLayout();
            // 
            // button1
            // 
            this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button1.Location = new System.Drawing.Point(34, 144);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(28, 27);
            this.button1.TabIndex = 23;
            this.button1.TabStop = false;
            this.button1.Text = "+";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // button2
            // 
            this.button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button2.Location = new System.Drawing.Point(68, 144);
            this.button2.Name = "button2";
            this.button2.Size = new System.Drawing.Size(28, 27);
            this.button2.TabIndex = 24;
            this.button2.TabStop = false;
            this.button2.Text = "-";
            this.button2.UseVisualStyleBackColor = true;
            this.button2.Click += new System.EventHandler(this.button2_Click);
            // 
            // panelItemD1_1
            // 
            this.panelItemD1_1.BackColor = System.Drawing.Color.Transparent;
            this.panelItemD1_1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelItemD1_1.BackgroundImage")));
            this.panelItemD1_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelItemD1_1.Controls.Add(this.listBox1);
            this.panelItemD1_1.Controls.Add(this.lblSelon2);
            this.panelItemD1_1.Controls.Add(this.lblSelon1);
            this.panelItemD1_1.Controls.Add(this.ucDtFin);
            this.panelItemD1_1.Controls.Add(this.ucDtDeb);
            this.panelItemD1_1.Controls.Add(this.label2);
            this.panelItemD1_1.Controls.Add(this.ucChamp4);
            this.panelItemD1_1.Controls.Add(this.ucChamp17);
            this.panelItemD1_1.Controls.Add(this.ucChamp3);
            this.panelItemD1_1.Controls.Add(this.ucStatut1);
            this.panelItemD1_1.Controls.Add(this.button2);
            this.panelItemD1_1.Controls.Add(this.ucChamp1);
            this.panelItemD1_1.Controls.Add(this.button1);
            this.panelItemD1_1.Controls.Add(this.ucChamp2);
            this.panelItemD1_1.Controls.Add(this.ucChampRef);
            this.panelItemD1_1.Location = new System.Drawing.Point(0, 57);
            this.panelItemD1_1.Name = "panelItemD1_1";
            this.panelItemD1_1.Size = new System.Drawing.Size(966, 195);
            this.panelItemD1_1.TabIndex = 25;
            // 
            // listBox1
            // 
            this.listBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.listBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed;
            this.listBox1.Font = new System.Drawing.Font("Verdana", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.listBox1.FormattingEnabled = true;
            this.listBox1.ItemHeight = 14;
            this.listBox1.Items.AddRange(new object[] {
            "000001",
            "000002",
            "000003"});
            this.listBox1.Location = new System.Drawing.Point(111, 65);
            this.listBox1.Name = "listBox1";
            this.listBox1.Size = new System.Drawing.Size(805, 58);
            this.listBox1.TabIndex = 999;
            this.listBox1.TabStop = false;
            this.listBox1.UseTabStops = false;
            this.listBox1.Visible = false;
            this.listBox1.VisibleChanged += new System.EventHandler(this.listBox1_VisibleChanged);
            this.listBox1.DrawItem += new System.Windows.Forms.DrawItemEventHandler(this.listBox1_DrawItem);
            this.listBox1.SelectedIndexChanged += new System.EventHandler(this.listBox1_SelectedIndexChanged);
            this.listBox1.Leave += new System.EventHandler(this.listBox1_Leave);
            this.listBox1.DoubleClick += new System.EventHandler(this.listBox1_DoubleClick);
            // 
            // lblSelon2
            // 
            this.lblSelon2.Font = new System.Drawing.Font("Arial Narrow", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSelon2.Location = new System.Drawing.Point(485, 122);
            this.lblSelon2.Name = "lblSelon2";
            this.lblSelon2.Size = new System.Drawing.Size(142, 18);
            this.lblSelon2.TabIndex = 1005;
            this.lblSelon2.Text = "(selon FICEN : 01/01/2013)";
            // 
            // lblSelon1
            // 
            this.lblSelon1.Font = new System.Drawing.Font("Arial Narrow", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSelon1.Location = new System.Drawing.Point(331, 122);
            this.lblSelon1.Name = "lblSelon1";
            this.lblSelon1.Size = new System.Drawing.Size(142, 18);
            this.lblSelon1.TabIndex = 1004;
            this.lblSelon1.Text = "(selon FICEN : 01/01/2013)";
            // 
            // ucDtFin
            // 
            this.ucDtFin.alwaysDropped = false;
            this.ucDtFin.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucDtFin.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucDtFin.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucDtFin.blancSiZero = false;
            this.ucDtFin.border = false;
            this.ucDtFin.borderColor = System.Drawing.Color.Black;
            this.ucDtFin.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucDtFin.codeChamp = "d1.dtfin";
            this.ucDtFin.codeChampXML = "";
            this.ucDtFin.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucDtFin.Enabled = false;
            this.ucDtFin.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucDtFin.helpText = null;
            this.ucDtFin.hidden = true;
            this.ucDtFin.includeToGetFormData = true;
            this.ucDtFin.inputLimitedToWidth = false;
            this.ucDtFin.label = null;
            this.ucDtFin.libLORROZA = "";
            this.ucDtFin.listItems = null;
            this.ucDtFin.Location = new System.Drawing.Point(639, 7);
            this.ucDtFin.Margin = new System.Windows.Forms.Padding(0);
            this.ucDtFin.mask = null;
            this.ucDtFin.maxLength = 0;
            this.ucDtFin.Name = "ucDtFin";
            this.ucDtFin.required = false;
            this.ucDtFin.RG_Validation = null;
            this.ucDtFin.Size = new System.Drawing.Size(86, 23);
            this.ucDtFin.TabIndex = 1003;
            this.ucDtFin.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucDtFin.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucDtFin.ucWarning = null;
            this.ucDtFin.Visible = false;
            this.ucDtFin.valueChangedEvent += new TALDERA.ucChamp.valueChangeEventHandler(this.ucDtFin_valueChangedEvent);
            // 
            // ucDtDeb
            // 
            this.ucDtDeb.alwaysDropped = false;
            this.ucDtDeb.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucDtDeb.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucDtDeb.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucDtDeb.blancSiZero = false;
            this.ucDtDeb.border = false;
            this.ucDtDeb.borderColor = System.Drawing.Color.Black;
            this.ucDtDeb.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucDtDeb.codeChamp = "d1.dtdeb";
            this.ucDtDeb.codeChampXML = "";
            this.ucDtDeb.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucDtDeb.Enabled = false;
            this.ucDtDeb.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucDtDeb.helpText = null;
            this.ucDtDeb.hidden = true;
            this.ucDtDeb.includeToGetFormData = true;
            this.ucDtDeb.inputLimitedToWidth = false;
            this.ucDtDeb.label = null;
            this.ucDtDeb.libLORROZA = "";
            this.ucDtDeb.listItems = null;
            this.ucDtDeb.Location = new System.Drawing.Point(528, 7);
            this.ucDtDeb.Margin = new System.Windows.Forms.Padding(0);
            this.ucDtDeb.mask = null;
            this.ucDtDeb.maxLength = 0;
            this.ucDtDeb.Name = "ucDtDeb";
            this.ucDtDeb.required = false;
            this.ucDtDeb.RG_Validation = null;
            this.ucDtDeb.Size = new System.Drawing.Size(86, 23);
            this.ucDtDeb.TabIndex = 1002;
            this.ucDtDeb.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucDtDeb.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucDtDeb.ucWarning = null;
            this.ucDtDeb.Visible = false;
            this.ucDtDeb.valueChangedEvent += new TALDERA.ucChamp.valueChangeEventHandler(this.ucDtDeb_valueChangedEvent);
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Arial Narrow", 8.25F, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.ForeColor = System.Drawing.Color.Gray;
            this.label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.label2.Location = new System.Drawing.Point(3, 70);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(109, 68);
            this.label2.TabIndex = 1001;
            this.label2.Text = "au besoin, double-cliquez sur une ligne pour reporter ses valeurs dans ce cadre";
            this.label2.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.label2.Visible = false;
            // 
            // ucChamp4
            // 
            this.ucChamp4.alwaysDropped = false;
            this.ucChamp4.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp4.blancSiZero = false;
            this.ucChamp4.border = false;
            this.ucChamp4.borderColor = System.Drawing.Color.Black;
            this.ucChamp4.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp4.codeChamp = "d1.nbindustrie";
            this.ucChamp4.codeChampXML = "d1.nbpartsoudactionsclotureexercicecomptableindustrie";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.helpText = null;
            this.ucChamp4.hidden = false;
            this.ucChamp4.includeToGetFormData = true;
            this.ucChamp4.inputLimitedToWidth = true;
            this.ucChamp4.label = null;
            this.ucChamp4.libLORROZA = "Nb de parts ou d\'actions à la date de la clôture de l\'exercice comptable - indust" +
                "rie";
            this.ucChamp4.listItems = null;
            this.ucChamp4.Location = new System.Drawing.Point(789, 146);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.mask = null;
            this.ucChamp4.maxLength = 10;
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.required = true;
            this.ucChamp4.RG_Validation = "";
            this.ucChamp4.Size = new System.Drawing.Size(127, 23);
            this.ucChamp4.TabIndex = 25;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp4.ucWarning = null;
            // 
            // ucChamp17
            // 
            this.ucChamp17.alwaysDropped = false;
            this.ucChamp17.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp17.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp17.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp17.blancSiZero = false;
            this.ucChamp17.border = false;
            this.ucChamp17.borderColor = System.Drawing.Color.Black;
            this.ucChamp17.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp17.codeChamp = "d1.nbcapital";
            this.ucChamp17.codeChampXML = "d1.nbpartsoudactionsclotureexercicecomptablecapital";
            this.ucChamp17.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp17.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp17.helpText = null;
            this.ucChamp17.hidden = false;
            this.ucChamp17.includeToGetFormData = true;
            this.ucChamp17.inputLimitedToWidth = true;
            this.ucChamp17.label = null;
            this.ucChamp17.libLORROZA = "Nb de parts ou d\'actions à la date de la clôture de l\'exercice comptable - capita" +
                "l";
            this.ucChamp17.listItems = null;
            this.ucChamp17.Location = new System.Drawing.Point(621, 146);
            this.ucChamp17.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp17.mask = null;
            this.ucChamp17.maxLength = 10;
            this.ucChamp17.Name = "ucChamp17";
            this.ucChamp17.required = true;
            this.ucChamp17.RG_Validation = "";
            this.ucChamp17.Size = new System.Drawing.Size(127, 23);
            this.ucChamp17.TabIndex = 24;
            this.ucChamp17.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp17.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp17.ucWarning = null;
            // 
            // ucChamp3
            // 
            this.ucChamp3.alwaysDropped = false;
            this.ucChamp3.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp3.blancSiZero = false;
            this.ucChamp3.border = false;
            this.ucChamp3.borderColor = System.Drawing.Color.Black;
            this.ucChamp3.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp3.codeChamp = "d1.prenom";
            this.ucChamp3.codeChampXML = "d1.prenom";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.helpText = null;
            this.ucChamp3.hidden = false;
            this.ucChamp3.includeToGetFormData = true;
            this.ucChamp3.inputLimitedToWidth = true;
            this.ucChamp3.label = null;
            this.ucChamp3.libLORROZA = "Prénom du notaire";
            this.ucChamp3.listItems = null;
            this.ucChamp3.Location = new System.Drawing.Point(670, 36);
            this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp3.mask = null;
            this.ucChamp3.maxLength = 0;
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.required = true;
            this.ucChamp3.RG_Validation = null;
            this.ucChamp3.Size = new System.Drawing.Size(244, 23);
            this.ucChamp3.TabIndex = 22;
            this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp3.ucWarning = null;
            // 
            // ucStatut1
            // 
            this.ucStatut1.BackColor = System.Drawing.Color.White;
            this.ucStatut1.Location = new System.Drawing.Point(99, 144);
            this.ucStatut1.Margin = new System.Windows.Forms.Padding(0);
            this.ucStatut1.Name = "ucStatut1";
            this.ucStatut1.nStatut = 1;
            this.ucStatut1.Size = new System.Drawing.Size(509, 29);
            this.ucStatut1.TabIndex = 23;
            this.ucStatut1.statutChangedEvent += new TALDERA.ucStatut.statutChangedEventHandler(this.ucStatut1_statutChangedEvent);
            this.ucStatut1.SizeChanged += new System.EventHandler(this.ucStatut1_SizeChanged);
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.IAM;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = System.Drawing.Color.Black;
            this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp1.codeChamp = "d1.codeLORROZA";
            this.ucChamp1.codeChampXML = "d1.codenotaireinterneaucsnencoursexercice";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.helpText = null;
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = true;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "Code notaire Interne au LORROZA";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new System.Drawing.Point(113, 36);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 0;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.required = true;
            this.ucChamp1.RG_Validation = null;
            this.ucChamp1.Size = new System.Drawing.Size(150, 23);
            this.ucChamp1.TabIndex = 20;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.noLORROZA;
            this.ucChamp1.ucWarning = null;
            this.ucChamp1.valueChangedEvent += new TALDERA.ucChamp.valueChangeEventHandler(this.ucChamp1_valueChangedEvent);
            this.ucChamp1.Leave += new System.EventHandler(this.ucChamp1_Leave);
            this.ucChamp1.Enter += new System.EventHandler(this.ucChamp1_Enter);
            // 
            // ucChamp2
            // 
            this.ucChamp2.alwaysDropped = false;
            this.ucChamp2.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp2.blancSiZero = false;
            this.ucChamp2.border = false;
            this.ucChamp2.borderColor = System.Drawing.Color.Black;
            this.ucChamp2.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp2.codeChamp = "d1.nom";
            this.ucChamp2.codeChampXML = "d1.nom";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.helpText = null;
            this.ucChamp2.hidden = false;
            this.ucChamp2.includeToGetFormData = true;
            this.ucChamp2.inputLimitedToWidth = true;
            this.ucChamp2.label = null;
            this.ucChamp2.libLORROZA = "Nom du notaire";
            this.ucChamp2.listItems = null;
            this.ucChamp2.Location = new System.Drawing.Point(276, 36);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.mask = null;
            this.ucChamp2.maxLength = 0;
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.required = true;
            this.ucChamp2.RG_Validation = null;
            this.ucChamp2.Size = new System.Drawing.Size(378, 23);
            this.ucChamp2.TabIndex = 21;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp2.ucWarning = null;
            // 
            // ucChampRef
            // 
            this.ucChampRef.alwaysDropped = false;
            this.ucChampRef.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChampRef.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChampRef.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChampRef.blancSiZero = false;
            this.ucChampRef.border = false;
            this.ucChampRef.borderColor = System.Drawing.Color.Black;
            this.ucChampRef.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChampRef.codeChamp = "d1.references";
            this.ucChampRef.codeChampXML = "d1.references";
            this.ucChampRef.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChampRef.Enabled = false;
            this.ucChampRef.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChampRef.helpText = null;
            this.ucChampRef.hidden = false;
            this.ucChampRef.includeToGetFormData = true;
            this.ucChampRef.inputLimitedToWidth = false;
            this.ucChampRef.label = null;
            this.ucChampRef.libLORROZA = "";
            this.ucChampRef.listItems = null;
            this.ucChampRef.Location = new System.Drawing.Point(51, 36);
            this.ucChampRef.Margin = new System.Windows.Forms.Padding(0);
            this.ucChampRef.mask = null;
            this.ucChampRef.maxLength = 0;
            this.ucChampRef.Name = "ucChampRef";
            this.ucChampRef.required = true;
            this.ucChampRef.RG_Validation = null;
            this.ucChampRef.Size = new System.Drawing.Size(35, 23);
            this.ucChampRef.TabIndex = 19;
            this.ucChampRef.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChampRef.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChampRef.ucWarning = null;
            // 
            // panelItemD1_2
            // 
            this.panelItemD1_2.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelItemD1_2.BackgroundImage")));
            this.panelItemD1_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelItemD1_2.Controls.Add(this.ucChamp12);
            this.panelItemD1_2.Controls.Add(this.ucChamp11);
            this.panelItemD1_2.Controls.Add(this.ucChamp10);
            this.panelItemD1_2.Controls.Add(this.ucChamp9);
            this.panelItemD1_2.Controls.Add(this.ucChamp8);
            this.panelItemD1_2.Controls.Add(this.ucChamp7);
            this.panelItemD1_2.Controls.Add(this.ucChamp6);
            this.panelItemD1_2.Location = new System.Drawing.Point(0, 259);
            this.panelItemD1_2.Name = "panelItemD1_2";
            this.panelItemD1_2.Size = new System.Drawing.Size(966, 202);
            this.panelItemD1_2.TabIndex = 26;
            // 
            // ucChamp12
            // 
            this.ucChamp12.alwaysDropped = false;
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp12.blancSiZero = false;
            this.ucChamp12.border = false;
            this.ucChamp12.borderColor = System.Drawing.Color.Black;
            this.ucChamp12.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp12.codeChamp = "d1.remunerationnotairesal";
            this.ucChamp12.codeChampXML = "d1.remunerationnotairesalarie";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.helpText = null;
            this.ucChamp12.hidden = false;
            this.ucChamp12.includeToGetFormData = true;
            this.ucChamp12.inputLimitedToWidth = true;
            this.ucChamp12.label = null;
            this.ucChamp12.libLORROZA = "Rémunération du notaire salarié";
            this.ucChamp12.listItems = null;
            this.ucChamp12.Location = new System.Drawing.Point(798, 116);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.mask = null;
            this.ucChamp12.maxLength = 0;
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.required = true;
            this.ucChamp12.RG_Validation = "";
            this.ucChamp12.Size = new System.Drawing.Size(118, 25);
            this.ucChamp12.TabIndex = 7;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp12.ucWarning = null;
            // 
            // ucChamp11
            // 
            this.ucChamp11.alwaysDropped = false;
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp11.blancSiZero = false;
            this.ucChamp11.border = false;
            this.ucChamp11.borderColor = System.Drawing.Color.Black;
            this.ucChamp11.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp11.codeChamp = "d1.remunerationnotairesel";
            this.ucChamp11.codeChampXML = "d1.remunerationnotaireassocieensel";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.helpText = null;
            this.ucChamp11.hidden = false;
            this.ucChamp11.includeToGetFormData = true;
            this.ucChamp11.inputLimitedToWidth = true;
            this.ucChamp11.label = null;
            this.ucChamp11.libLORROZA = "Rémunération du notaire associé en SEL";
            this.ucChamp11.listItems = null;
            this.ucChamp11.Location = new System.Drawing.Point(798, 79);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.mask = null;
            this.ucChamp11.maxLength = 0;
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.required = true;
            this.ucChamp11.RG_Validation = "";
            this.ucChamp11.Size = new System.Drawing.Size(118, 25);
            this.ucChamp11.TabIndex = 6;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp11.ucWarning = null;
            // 
            // ucChamp10
            // 
            this.ucChamp10.alwaysDropped = false;
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp10.blancSiZero = false;
            this.ucChamp10.border = false;
            this.ucChamp10.borderColor = System.Drawing.Color.Black;
            this.ucChamp10.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp10.codeChamp = "d1.beneficedistribuable";
            this.ucChamp10.codeChampXML = "d1.beneficedistribuablealassocie";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.helpText = null;
            this.ucChamp10.hidden = false;
            this.ucChamp10.includeToGetFormData = true;
            this.ucChamp10.inputLimitedToWidth = true;
            this.ucChamp10.label = null;
            this.ucChamp10.libLORROZA = "Bénéfice distribuable à l\'associé (société soumise à l\'IS uniquement)";
            this.ucChamp10.listItems = null;
            this.ucChamp10.Location = new System.Drawing.Point(798, 38);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.mask = null;
            this.ucChamp10.maxLength = 0;
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.required = true;
            this.ucChamp10.RG_Validation = "RG82";
            this.ucChamp10.Size = new System.Drawing.Size(118, 25);
            this.ucChamp10.TabIndex = 5;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp10.ucWarning = null;
            // 
            // ucChamp9
            // 
            this.ucChamp9.alwaysDropped = false;
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp9.blancSiZero = false;
            this.ucChamp9.border = false;
            this.ucChamp9.borderColor = System.Drawing.Color.Black;
            this.ucChamp9.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp9.codeChamp = "d1.interetsdesemprunts";
            this.ucChamp9.codeChampXML = "d1.interetsdesempruntsprofessionnelsassocie";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.helpText = null;
            this.ucChamp9.hidden = false;
            this.ucChamp9.includeToGetFormData = true;
            this.ucChamp9.inputLimitedToWidth = true;
            this.ucChamp9.label = null;
            this.ucChamp9.libLORROZA = "Intérêts des emprunts professionnels de l\'associé (non supportés par l\'office)";
            this.ucChamp9.listItems = null;
            this.ucChamp9.Location = new System.Drawing.Point(324, 156);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.mask = null;
            this.ucChamp9.maxLength = 0;
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.required = true;
            this.ucChamp9.RG_Validation = "";
            this.ucChamp9.Size = new System.Drawing.Size(118, 25);
            this.ucChamp9.TabIndex = 4;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp9.ucWarning = null;
            // 
            // ucChamp8
            // 
            this.ucChamp8.alwaysDropped = false;
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp8.blancSiZero = false;
            this.ucChamp8.border = false;
            this.ucChamp8.borderColor = System.Drawing.Color.Black;
            this.ucChamp8.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp8.codeChamp = "d1.capitalrembourse";
            this.ucChamp8.codeChampXML = "d1.capitalremboursedanslannee";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.helpText = null;
            this.ucChamp8.hidden = false;
            this.ucChamp8.includeToGetFormData = true;
            this.ucChamp8.inputLimitedToWidth = true;
            this.ucChamp8.label = null;
            this.ucChamp8.libLORROZA = "Capital remboursé dans l\'année";
            this.ucChamp8.listItems = null;
            this.ucChamp8.Location = new System.Drawing.Point(324, 116);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.mask = null;
            this.ucChamp8.maxLength = 0;
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.required = true;
            this.ucChamp8.RG_Validation = "";
            this.ucChamp8.Size = new System.Drawing.Size(118, 25);
            this.ucChamp8.TabIndex = 3;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp8.ucWarning = null;
            // 
            // ucChamp7
            // 
            this.ucChamp7.alwaysDropped = false;
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp7.blancSiZero = false;
            this.ucChamp7.border = false;
            this.ucChamp7.borderColor = System.Drawing.Color.Black;
            this.ucChamp7.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp7.codeChamp = "d1.cotisationssocialesnotaire";
            this.ucChamp7.codeChampXML = "d1.cotisationssocialesnotaire";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.helpText = null;
            this.ucChamp7.hidden = false;
            this.ucChamp7.includeToGetFormData = true;
            this.ucChamp7.inputLimitedToWidth = true;
            this.ucChamp7.label = null;
            this.ucChamp7.libLORROZA = "Cotisations sociales du notaire";
            this.ucChamp7.listItems = null;
            this.ucChamp7.Location = new System.Drawing.Point(324, 79);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.mask = null;
            this.ucChamp7.maxLength = 0;
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.required = true;
            this.ucChamp7.RG_Validation = "";
            this.ucChamp7.Size = new System.Drawing.Size(118, 25);
            this.ucChamp7.TabIndex = 2;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp7.ucWarning = null;
            // 
            // ucChamp6
            // 
            this.ucChamp6.alwaysDropped = false;
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.SO;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(234)))), ((int)(((byte)(239)))), ((int)(((byte)(248)))));
            this.ucChamp6.blancSiZero = false;
            this.ucChamp6.border = false;
            this.ucChamp6.borderColor = System.Drawing.Color.Black;
            this.ucChamp6.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp6.codeChamp = "d1.benefperte";
            this.ucChamp6.codeChampXML = "d1.quotepartbeneficeouperte";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.clair;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.helpText = null;
            this.ucChamp6.hidden = false;
            this.ucChamp6.includeToGetFormData = true;
            this.ucChamp6.inputLimitedToWidth = true;
            this.ucChamp6.label = null;
            this.ucChamp6.libLORROZA = "Quote part bénéfice distribuable ou perte";
            this.ucChamp6.listItems = null;
            this.ucChamp6.Location = new System.Drawing.Point(324, 38);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.mask = null;
            this.ucChamp6.maxLength = 0;
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.required = true;
            this.ucChamp6.RG_Validation = "RG81";
            this.ucChamp6.Size = new System.Drawing.Size(118, 25);
            this.ucChamp6.TabIndex = 1;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp6.ucWarning = null;
            // 
            // panelTitreD1
            // 
            this.panelTitreD1.BackColor = System.Drawing.Color.White;
            this.panelTitreD1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelTitreD1.BackgroundImage")));
            this.panelTitreD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelTitreD1.Controls.Add(this.ucChampSuite);
            this.panelTitreD1.Location = new System.Drawing.Point(0, 0);
            this.panelTitreD1.Name = "panelTitreD1";
            this.panelTitreD1.Size = new System.Drawing.Size(966, 51);
            this.panelTitreD1.TabIndex = 28;
            // 
            // ucChampSuite
            // 
            this.ucChampSuite.alwaysDropped = false;
            this.ucChampSuite.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChampSuite.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChampSuite.BackColor = System.Drawing.Color.White;
            this.ucChampSuite.blancSiZero = false;
            this.ucChampSuite.border = false;
            this.ucChampSuite.borderColor = System.Drawing.Color.Black;
            this.ucChampSuite.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChampSuite.codeChamp = "";
            this.ucChampSuite.codeChampXML = "";
            this.ucChampSuite.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChampSuite.Enabled = false;
            this.ucChampSuite.Font = new System.Drawing.Font("Verdana", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChampSuite.ForeColor = System.Drawing.Color.Black;
            this.ucChampSuite.helpText = null;
            this.ucChampSuite.hidden = false;
            this.ucChampSuite.includeToGetFormData = true;
            this.ucChampSuite.inputLimitedToWidth = false;
            this.ucChampSuite.label = null;
            this.ucChampSuite.libLORROZA = "";
            this.ucChampSuite.listItems = null;
            this.ucChampSuite.Location = new System.Drawing.Point(617, 20);
            this.ucChampSuite.Margin = new System.Windows.Forms.Padding(0);
            this.ucChampSuite.mask = null;
            this.ucChampSuite.maxLength = 0;
            this.ucChampSuite.Name = "ucChampSuite";
            this.ucChampSuite.required = false;
            this.ucChampSuite.RG_Validation = null;
            this.ucChampSuite.Size = new System.Drawing.Size(72, 23);
            this.ucChampSuite.TabIndex = 21;
            this.ucChampSuite.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChampSuite.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChampSuite.ucWarning = null;
            // 
            // ucAddRemove1
            // 
            this.ucAddRemove1.BackColor = System.Drawing.Color.White;
            this.ucAddRemove1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.ucAddRemove1.lblComplement = "D1";
            this.ucAddRemove1.Location = new System.Drawing.Point(0, 469);
            this.ucAddRemove1.Margin = new System.Windows.Forms.Padding(0);
            this.ucAddRemove1.Name = "ucAddRemove1";
            this.ucAddRemove1.Size = new System.Drawing.Size(966, 30);
            this.ucAddRemove1.TabIndex = 27;
            this.ucAddRemove1.TabStop = false;
            this.ucAddRemove1.Visible = false;
            this.ucAddRemove1.actionClickEvent += new TALDERA.ucAddRemove.actionClickEventHandler(this.ucAddRemove1_actionClickEvent);
            // 
            // ucD1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.Controls.Add(this.panelTitreD1);
            this.Controls.Add(this.ucAddRemove1);
            this.Controls.Add(this.panelItemD1_2);
            this.Controls.Add(this.panelItemD1_1);
            this.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.Name = "ucD1";
            this.Size = new System.Drawing.Size(966, 555);
            this.panelItemD1_1.ResumeLayout(false);
            this.panelItemD1_2.ResumeLayout(false);
            this.panelTitreD1.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion
        public ucStatut ucStatut1;
        public ucChamp ucChamp17;
        public ucChamp ucChamp4;
        public ucChamp ucChampRef;
        public ucChamp ucChamp2;
        public ucChamp ucChamp1;
        public ucChamp ucChamp3;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.Button button2;
        private System.Windows.Forms.Panel panelItemD1_1;
        private System.Windows.Forms.Panel panelItemD1_2;
        private ucChamp ucChamp11;
        private ucChamp ucChamp10;
        private ucChamp ucChamp9;
        private ucChamp ucChamp8;
        private ucChamp ucChamp7;
        private ucChamp ucChamp6;
        private ucChamp ucChamp12;
        public ucAddRemove ucAddRemove1;
        private System.Windows.Forms.Panel panelTitreD1;
        public System.Windows.Forms.ListBox listBox1;
        private System.Windows.Forms.Label label2;
        public ucChamp ucDtDeb;
        public ucChamp ucDtFin;
        private System.Windows.Forms.Label lblSelon2;
        private System.Windows.Forms.Label lblSelon1;
        private ucChamp ucChampSuite;

    }
}
