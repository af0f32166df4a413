namespace TALDERA
{
    partial class fDAP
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

        #region Code généré par le Concepteur Windows Form

        /// <summary>
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.ucPageUn1 = new TALDERA.ucPageUn();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.ucPageDeux1 = new TALDERA.ucPageDeux();
            this.tabPage3 = new System.Windows.Forms.TabPage();
            this.tabPage4 = new System.Windows.Forms.TabPage();
            this.ucPageQuatre1 = new TALDERA.ucPageQuatre();
            this.tabPage5 = new System.Windows.Forms.TabPage();
            this.ucPageCinq1 = new TALDERA.ucPageCinq();
            this.tabPage6 = new System.Windows.Forms.TabPage();
            this.tabPage7 = new System.Windows.Forms.TabPage();
            this.ucPageSept1 = new TALDERA.ucPageSept();
            this.tabPage8 = new System.Windows.Forms.TabPage();
            this.ucPageHuit1 = new TALDERA.ucPageHuit();
            this.tabPage9 = new System.Windows.Forms.TabPage();
            this.ucPageNeuf1 = new TALDERA.ucPageNeuf();
            this.tabPage10 = new System.Windows.Forms.TabPage();
            this.panelAnomalie = new System.Windows.Forms.Panel();
            this.dataGridAnomalie = new System.Windows.Forms.DataGridView();
            this.colAnomalie = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.colRG = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.lblErr = new System.Windows.Forms.Label();
            this.panelNoAnomalie = new System.Windows.Forms.Panel();
            this.label1 = new System.Windows.Forms.Label();
            this.btNoFocus = new System.Windows.Forms.Button();
            this.tabPage11 = new System.Windows.Forms.TabPage();
            this.panelEnvoiAFaire = new System.Windows.Forms.Panel();
            this.label13 = new System.Windows.Forms.Label();
            this.label9 = new System.Windows.Forms.Label();
            this.label14 = new System.Windows.Forms.Label();
            this.label15 = new System.Windows.Forms.Label();
            this.btSign1 = new System.Windows.Forms.Button();
            this.lblProgress = new System.Windows.Forms.Label();
            this.button4 = new System.Windows.Forms.Button();
            this.button6 = new System.Windows.Forms.Button();
            this.btXML1 = new System.Windows.Forms.Button();
            this.btXML2 = new System.Windows.Forms.Button();
            this.panelEnvoiFait = new System.Windows.Forms.Panel();
            this.label10 = new System.Windows.Forms.Label();
            this.panelHilited = new System.Windows.Forms.Panel();
            this.dataGridView1 = new System.Windows.Forms.DataGridView();
            this.colEcart = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.colOrigine = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.colSaisie = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.panelHisto = new System.Windows.Forms.Panel();
            this.listView1 = new System.Windows.Forms.ListView();
            this.colEnvoi = new System.Windows.Forms.ColumnHeader();
            this.colPeriode = new System.Windows.Forms.ColumnHeader();
            this.colDate = new System.Windows.Forms.ColumnHeader();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.panelLocked = new System.Windows.Forms.Panel();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.panelHelp = new System.Windows.Forms.Panel();
            this.lblFocus = new System.Windows.Forms.Label();
            this.lblStatus = new System.Windows.Forms.Label();
            this.button1 = new System.Windows.Forms.Button();
            this.button2 = new System.Windows.Forms.Button();
            this.button3 = new System.Windows.Forms.Button();
            this.Capturer = new System.Windows.Forms.Button();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.tabControl1.SuspendLayout();
            this.tabPage1.SuspendLayout();
            this.tabPage2.SuspendLayout();
            this.tabPage4.SuspendLayout();
            this.tabPage5.SuspendLayout();
            this.tabPage7.SuspendLayout();
            this.tabPage8.SuspendLayout();
            this.tabPage9.SuspendLayout();
            this.tabPage10.SuspendLayout();
            this.panelAnomalie.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridAnomalie)).BeginInit();
            this.panelNoAnomalie.SuspendLayout();
            this.tabPage11.SuspendLayout();
            this.panelEnvoiAFaire.SuspendLayout();
            this.panelEnvoiFait.SuspendLayout();
            this.panelHilited.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).BeginInit();
            this.panelHisto.SuspendLayout();
            this.panelLocked.SuspendLayout();
            this.SuspendLayout();
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tabPage1);
            this.tabControl1.Controls.Add(this.tabPage2);
            this.tabControl1.Controls.Add(this.tabPage3);
            this.tabControl1.Controls.Add(this.tabPage4);
            this.tabControl1.Controls.Add(this.tabPage5);
            this.tabControl1.Controls.Add(this.tabPage6);
            this.tabControl1.Controls.Add(this.tabPage7);
            this.tabControl1.Controls.Add(this.tabPage8);
            this.tabControl1.Controls.Add(this.tabPage9);
            this.tabControl1.Controls.Add(this.tabPage10);
            this.tabControl1.Controls.Add(this.tabPage11);
            this.tabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tabControl1.ImageList = this.imageList1;
            this.tabControl1.Location = new System.Drawing.Point(0, 0);
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            this.tabControl1.Size = new System.Drawing.Size(1100, 762);
            this.tabControl1.TabIndex = 0;
            this.tabControl1.Selected += new System.Windows.Forms.TabControlEventHandler(this.tabControl1_Selected);
            this.tabControl1.Selecting += new System.Windows.Forms.TabControlCancelEventHandler(this.tabControl1_Selecting);
            // 
            // tabPage1
            // 
            this.tabPage1.Controls.Add(this.ucPageUn1);
            this.tabPage1.Location = new System.Drawing.Point(4, 23);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Size = new System.Drawing.Size(1092, 735);
            this.tabPage1.TabIndex = 0;
            this.tabPage1.Text = "Volet 1";
            // 
            // ucPageUn1
            // 
            this.ucPageUn1.AutoScroll = true;
            this.ucPageUn1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageUn1.Location = new System.Drawing.Point(0, 0);
            this.ucPageUn1.Name = "ucPageUn1";
            this.ucPageUn1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageUn1.TabIndex = 0;
            this.ucPageUn1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageUn1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageUn1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage2
            // 
            this.tabPage2.Controls.Add(this.ucPageDeux1);
            this.tabPage2.Location = new System.Drawing.Point(4, 23);
            this.tabPage2.Name = "tabPage2";
            this.tabPage2.Size = new System.Drawing.Size(1092, 735);
            this.tabPage2.TabIndex = 1;
            this.tabPage2.Text = "Volet 2";
            // 
            // ucPageDeux1
            // 
            this.ucPageDeux1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageDeux1.Location = new System.Drawing.Point(0, 0);
            this.ucPageDeux1.Name = "ucPageDeux1";
            this.ucPageDeux1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageDeux1.TabIndex = 0;
            this.ucPageDeux1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageDeux1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageDeux1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            this.ucPageDeux1.notaireCountChangedEvent += new TALDERA.ucPageDeux.notaireCountChangedEventHandler(this.ucPageDeux1_notaireCountChangedEvent);
            this.ucPageDeux1.statutCountChangedEvent += new TALDERA.ucPageDeux.statutCountChangedEventHandler(this.ucPageDeux1_statutCountChangedEvent);
            // 
            // tabPage3
            // 
            this.tabPage3.Location = new System.Drawing.Point(4, 23);
            this.tabPage3.Name = "tabPage3";
            this.tabPage3.Size = new System.Drawing.Size(1092, 735);
            this.tabPage3.TabIndex = 2;
            this.tabPage3.Text = "Volet 3";
            // 
            // tabPage4
            // 
            this.tabPage4.Controls.Add(this.ucPageQuatre1);
            this.tabPage4.Location = new System.Drawing.Point(4, 23);
            this.tabPage4.Name = "tabPage4";
            this.tabPage4.Size = new System.Drawing.Size(1092, 735);
            this.tabPage4.TabIndex = 3;
            this.tabPage4.Text = "Volet 4";
            // 
            // ucPageQuatre1
            // 
            this.ucPageQuatre1.AutoScroll = true;
            this.ucPageQuatre1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageQuatre1.Location = new System.Drawing.Point(0, 0);
            this.ucPageQuatre1.Name = "ucPageQuatre1";
            this.ucPageQuatre1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageQuatre1.TabIndex = 0;
            this.ucPageQuatre1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageQuatre1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageQuatre1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage5
            // 
            this.tabPage5.Controls.Add(this.ucPageCinq1);
            this.tabPage5.Location = new System.Drawing.Point(4, 23);
            this.tabPage5.Name = "tabPage5";
            this.tabPage5.Size = new System.Drawing.Size(1092, 735);
            this.tabPage5.TabIndex = 4;
            this.tabPage5.Text = "Volet 5";
            // 
            // ucPageCinq1
            // 
            this.ucPageCinq1.AutoScroll = true;
            this.ucPageCinq1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageCinq1.Location = new System.Drawing.Point(0, 0);
            this.ucPageCinq1.Name = "ucPageCinq1";
            this.ucPageCinq1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageCinq1.TabIndex = 0;
            this.ucPageCinq1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageCinq1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageCinq1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage6
            // 
            this.tabPage6.Location = new System.Drawing.Point(4, 23);
            this.tabPage6.Name = "tabPage6";
            this.tabPage6.Size = new System.Drawing.Size(1092, 735);
            this.tabPage6.TabIndex = 5;
            this.tabPage6.Text = "Volet 6";
            // 
            // tabPage7
            // 
            this.tabPage7.Controls.Add(this.ucPageSept1);
            this.tabPage7.Location = new System.Drawing.Point(4, 23);
            this.tabPage7.Name = "tabPage7";
            this.tabPage7.Size = new System.Drawing.Size(1092, 735);
            this.tabPage7.TabIndex = 6;
            this.tabPage7.Text = "Volet 7";
            // 
            // ucPageSept1
            // 
            this.ucPageSept1.AutoScroll = true;
            this.ucPageSept1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageSept1.Location = new System.Drawing.Point(0, 0);
            this.ucPageSept1.Name = "ucPageSept1";
            this.ucPageSept1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageSept1.TabIndex = 0;
            this.ucPageSept1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageSept1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageSept1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage8
            // 
            this.tabPage8.Controls.Add(this.ucPageHuit1);
            this.tabPage8.Location = new System.Drawing.Point(4, 23);
            this.tabPage8.Name = "tabPage8";
            this.tabPage8.Size = new System.Drawing.Size(1092, 735);
            this.tabPage8.TabIndex = 7;
            this.tabPage8.Text = "Volet 8";
            // 
            // ucPageHuit1
            // 
            this.ucPageHuit1.AutoScroll = true;
            this.ucPageHuit1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageHuit1.Location = new System.Drawing.Point(0, 0);
            this.ucPageHuit1.Name = "ucPageHuit1";
            this.ucPageHuit1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageHuit1.TabIndex = 0;
            this.ucPageHuit1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageHuit1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageHuit1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage9
            // 
            this.tabPage9.Controls.Add(this.ucPageNeuf1);
            this.tabPage9.Location = new System.Drawing.Point(4, 23);
            this.tabPage9.Name = "tabPage9";
            this.tabPage9.Size = new System.Drawing.Size(1092, 735);
            this.tabPage9.TabIndex = 8;
            this.tabPage9.Text = "Commentaires";
            // 
            // ucPageNeuf1
            // 
            this.ucPageNeuf1.AutoScroll = true;
            this.ucPageNeuf1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucPageNeuf1.Location = new System.Drawing.Point(0, 0);
            this.ucPageNeuf1.Name = "ucPageNeuf1";
            this.ucPageNeuf1.Size = new System.Drawing.Size(1092, 735);
            this.ucPageNeuf1.TabIndex = 0;
            this.ucPageNeuf1.focusChangeEvent += new TALDERA.ucPage.focusChangeEventHandler(this.ucPage_focusChangeEvent);
            this.ucPageNeuf1.valueChangedEvent += new TALDERA.ucPage.valueChangedEventHandler(this.ucPage_valueChangedEvent);
            this.ucPageNeuf1.valueValidateEvent += new TALDERA.ucPage.valueValidateEventHandler(this.ucPage_valueValidateEvent);
            // 
            // tabPage10
            // 
            this.tabPage10.Controls.Add(this.panelAnomalie);
            this.tabPage10.Controls.Add(this.panelNoAnomalie);
            this.tabPage10.Controls.Add(this.btNoFocus);
            this.tabPage10.Location = new System.Drawing.Point(4, 23);
            this.tabPage10.Name = "tabPage10";
            this.tabPage10.Size = new System.Drawing.Size(1092, 735);
            this.tabPage10.TabIndex = 9;
            this.tabPage10.Text = "Contrôle de cohérence";
            // 
            // panelAnomalie
            // 
            this.panelAnomalie.Controls.Add(this.dataGridAnomalie);
            this.panelAnomalie.Controls.Add(this.lblErr);
            this.panelAnomalie.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelAnomalie.Location = new System.Drawing.Point(0, 0);
            this.panelAnomalie.Name = "panelAnomalie";
            this.panelAnomalie.Size = new System.Drawing.Size(1092, 735);
            this.panelAnomalie.TabIndex = 0;
            this.panelAnomalie.Visible = false;
            // 
            // dataGridAnomalie
            // 
            this.dataGridAnomalie.AllowUserToAddRows = false;
            this.dataGridAnomalie.AllowUserToDeleteRows = false;
            this.dataGridAnomalie.AllowUserToResizeRows = false;
            this.dataGridAnomalie.BackgroundColor = System.Drawing.Color.White;
            this.dataGridAnomalie.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.colAnomalie,
            this.colRG});
            this.dataGridAnomalie.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dataGridAnomalie.Location = new System.Drawing.Point(0, 0);
            this.dataGridAnomalie.MultiSelect = false;
            this.dataGridAnomalie.Name = "dataGridAnomalie";
            this.dataGridAnomalie.ReadOnly = true;
            this.dataGridAnomalie.RowHeadersWidth = 50;
            this.dataGridAnomalie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dataGridAnomalie.Size = new System.Drawing.Size(1092, 735);
            this.dataGridAnomalie.TabIndex = 0;
            this.dataGridAnomalie.MouseDoubleClick += new System.Windows.Forms.MouseEventHandler(this.dataGridAnomalie_MouseDoubleClick);
            this.dataGridAnomalie.Resize += new System.EventHandler(this.dataGridAnomalie_Resize);
            // 
            // colAnomalie
            // 
            this.colAnomalie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.colAnomalie.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.colAnomalie.HeaderText = "Anomalie (double-cliquez pour atteindre le champ)";
            this.colAnomalie.Name = "colAnomalie";
            this.colAnomalie.ReadOnly = true;
            // 
            // colRG
            // 
            this.colRG.HeaderText = "Règle";
            this.colRG.Name = "colRG";
            this.colRG.ReadOnly = true;
            this.colRG.Width = 150;
            // 
            // lblErr
            // 
            this.lblErr.AutoSize = true;
            this.lblErr.Location = new System.Drawing.Point(0, 0);
            this.lblErr.Name = "lblErr";
            this.lblErr.Size = new System.Drawing.Size(0, 13);
            this.lblErr.TabIndex = 1;
            this.lblErr.Visible = false;
            // 
            // panelNoAnomalie
            // 
            this.panelNoAnomalie.Controls.Add(this.label1);
            this.panelNoAnomalie.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelNoAnomalie.Location = new System.Drawing.Point(0, 0);
            this.panelNoAnomalie.Name = "panelNoAnomalie";
            this.panelNoAnomalie.Size = new System.Drawing.Size(1092, 735);
            this.panelNoAnomalie.TabIndex = 1;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold);
            this.label1.Location = new System.Drawing.Point(20, 20);
            this.label1.Name = "label1";
            this.label1.TabIndex = 0;
            this.label1.Text = "Le contrôle de cohérence n\'a détecté aucune anomalie.";
            // 
            // btNoFocus
            // 
            this.btNoFocus.Location = new System.Drawing.Point(-100, -100);
            this.btNoFocus.Name = "btNoFocus";
            this.btNoFocus.Size = new System.Drawing.Size(10, 10);
            this.btNoFocus.TabIndex = 2;
            // 
            // tabPage11
            // 
            this.tabPage11.Controls.Add(this.panelEnvoiAFaire);
            this.tabPage11.Controls.Add(this.panelEnvoiFait);
            this.tabPage11.Controls.Add(this.panelHilited);
            this.tabPage11.Controls.Add(this.panelHisto);
            this.tabPage11.Location = new System.Drawing.Point(4, 23);
            this.tabPage11.Name = "tabPage11";
            this.tabPage11.Size = new System.Drawing.Size(1092, 735);
            this.tabPage11.TabIndex = 10;
            this.tabPage11.Text = "Signature et envoi";
            // 
            // panelEnvoiAFaire
            // 
            this.panelEnvoiAFaire.Controls.Add(this.label13);
            this.panelEnvoiAFaire.Controls.Add(this.label9);
            this.panelEnvoiAFaire.Controls.Add(this.label14);
            this.panelEnvoiAFaire.Controls.Add(this.label15);
            this.panelEnvoiAFaire.Controls.Add(this.btSign1);
            this.panelEnvoiAFaire.Controls.Add(this.lblProgress);
            this.panelEnvoiAFaire.Controls.Add(this.button4);
            this.panelEnvoiAFaire.Controls.Add(this.button6);
            this.panelEnvoiAFaire.Controls.Add(this.btXML1);
            this.panelEnvoiAFaire.Controls.Add(this.btXML2);
            this.panelEnvoiAFaire.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelEnvoiAFaire.Location = new System.Drawing.Point(0, 150);
            this.panelEnvoiAFaire.Name = "panelEnvoiAFaire";
            this.panelEnvoiAFaire.Size = new System.Drawing.Size(1092, 435);
            this.panelEnvoiAFaire.TabIndex = 0;
            // 
            // label13
            // 
            this.label13.AutoSize = true;
            this.label13.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold);
            this.label13.Location = new System.Drawing.Point(20, 20);
            this.label13.Name = "label13";
            this.label13.TabIndex = 0;
            // 
            // label9
            // 
            this.label9.AutoSize = true;
            this.label9.Location = new System.Drawing.Point(20, 50);
            this.label9.Name = "label9";
            this.label9.TabIndex = 1;
            // 
            // label14
            // 
            this.label14.AutoSize = true;
            this.label14.ForeColor = System.Drawing.Color.Red;
            this.label14.Location = new System.Drawing.Point(20, 80);
            this.label14.Name = "label14";
            this.label14.TabIndex = 2;
            this.label14.Text = "La signature et l\'envoi ne sont possibles qu\'après la clôture de l\'exercice.";
            // 
            // label15
            // 
            this.label15.AutoSize = true;
            this.label15.Location = new System.Drawing.Point(20, 110);
            this.label15.Name = "label15";
            this.label15.TabIndex = 3;
            // 
            // btSign1
            // 
            this.btSign1.Location = new System.Drawing.Point(20, 140);
            this.btSign1.Name = "btSign1";
            this.btSign1.Size = new System.Drawing.Size(220, 30);
            this.btSign1.TabIndex = 4;
            this.btSign1.Text = "Signer et envoyer";
            this.btSign1.Click += new System.EventHandler(this.btSign1_Click);
            // 
            // lblProgress
            // 
            this.lblProgress.AutoSize = true;
            this.lblProgress.Location = new System.Drawing.Point(260, 148);
            this.lblProgress.Name = "lblProgress";
            this.lblProgress.TabIndex = 5;
            // 
            // button4
            // 
            this.button4.Location = new System.Drawing.Point(20, 190);
            this.button4.Name = "button4";
            this.button4.Size = new System.Drawing.Size(100, 25);
            this.button4.TabIndex = 6;
            this.button4.Text = "Défiler";
            this.button4.Click += new System.EventHandler(this.button4_Click);
            // 
            // button6
            // 
            this.button6.Location = new System.Drawing.Point(130, 190);
            this.button6.Name = "button6";
            this.button6.Size = new System.Drawing.Size(100, 25);
            this.button6.TabIndex = 7;
            this.button6.Text = "Test";
            // 
            // btXML1
            // 
            this.btXML1.Location = new System.Drawing.Point(240, 190);
            this.btXML1.Name = "btXML1";
            this.btXML1.Size = new System.Drawing.Size(100, 25);
            this.btXML1.TabIndex = 8;
            this.btXML1.Text = "XML";
            this.btXML1.Visible = false;
            // 
            // btXML2
            // 
            this.btXML2.Location = new System.Drawing.Point(350, 190);
            this.btXML2.Name = "btXML2";
            this.btXML2.Size = new System.Drawing.Size(100, 25);
            this.btXML2.TabIndex = 9;
            this.btXML2.Text = "XML";
            this.btXML2.Visible = false;
            // 
            // panelEnvoiFait
            // 
            this.panelEnvoiFait.Controls.Add(this.label10);
            this.panelEnvoiFait.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelEnvoiFait.Location = new System.Drawing.Point(0, 150);
            this.panelEnvoiFait.Name = "panelEnvoiFait";
            this.panelEnvoiFait.Size = new System.Drawing.Size(1092, 435);
            this.panelEnvoiFait.TabIndex = 1;
            this.panelEnvoiFait.Visible = false;
            // 
            // label10
            // 
            this.label10.AutoSize = true;
            this.label10.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold);
            this.label10.Location = new System.Drawing.Point(20, 20);
            this.label10.Name = "label10";
            this.label10.TabIndex = 0;
            // 
            // panelHilited
            // 
            this.panelHilited.Controls.Add(this.dataGridView1);
            this.panelHilited.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelHilited.Location = new System.Drawing.Point(0, 0);
            this.panelHilited.Name = "panelHilited";
            this.panelHilited.Size = new System.Drawing.Size(1092, 150);
            this.panelHilited.TabIndex = 2;
            // 
            // dataGridView1
            // 
            this.dataGridView1.AllowUserToAddRows = false;
            this.dataGridView1.AllowUserToDeleteRows = false;
            this.dataGridView1.BackgroundColor = System.Drawing.Color.White;
            this.dataGridView1.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.colEcart,
            this.colOrigine,
            this.colSaisie});
            this.dataGridView1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dataGridView1.Location = new System.Drawing.Point(0, 0);
            this.dataGridView1.Name = "dataGridView1";
            this.dataGridView1.ReadOnly = true;
            this.dataGridView1.RowHeadersVisible = false;
            this.dataGridView1.Size = new System.Drawing.Size(1092, 150);
            this.dataGridView1.TabIndex = 0;
            // 
            // colEcart
            // 
            this.colEcart.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.colEcart.HeaderText = "Ecart constaté";
            this.colEcart.Name = "colEcart";
            this.colEcart.ReadOnly = true;
            // 
            // colOrigine
            // 
            this.colOrigine.HeaderText = "Valeur d\'origine";
            this.colOrigine.Name = "colOrigine";
            this.colOrigine.ReadOnly = true;
            this.colOrigine.Width = 180;
            // 
            // colSaisie
            // 
            this.colSaisie.HeaderText = "Valeur déclarée";
            this.colSaisie.Name = "colSaisie";
            this.colSaisie.ReadOnly = true;
            this.colSaisie.Width = 180;
            // 
            // panelHisto
            // 
            this.panelHisto.Controls.Add(this.listView1);
            this.panelHisto.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panelHisto.Location = new System.Drawing.Point(0, 585);
            this.panelHisto.Name = "panelHisto";
            this.panelHisto.Size = new System.Drawing.Size(1092, 150);
            this.panelHisto.TabIndex = 3;
            // 
            // listView1
            // 
            this.listView1.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.colEnvoi,
            this.colPeriode,
            this.colDate});
            this.listView1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.listView1.FullRowSelect = true;
            this.listView1.HideSelection = false;
            this.listView1.Location = new System.Drawing.Point(0, 0);
            this.listView1.MultiSelect = false;
            this.listView1.Name = "listView1";
            this.listView1.Size = new System.Drawing.Size(1092, 150);
            this.listView1.TabIndex = 0;
            this.listView1.UseCompatibleStateImageBehavior = false;
            this.listView1.View = System.Windows.Forms.View.Details;
            this.listView1.DoubleClick += new System.EventHandler(this.listView1_DoubleClick);
            // 
            // colEnvoi
            // 
            this.colEnvoi.Text = "Historique des envois (double-cliquez pour réimprimer)";
            this.colEnvoi.Width = 400;
            // 
            // colPeriode
            // 
            this.colPeriode.Text = "Période";
            this.colPeriode.Width = 200;
            // 
            // colDate
            // 
            this.colDate.Text = "Date d\'archivage";
            this.colDate.Width = 200;
            // 
            // imageList1
            // 
            this.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit;
            this.imageList1.ImageSize = new System.Drawing.Size(16, 16);
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            for (int i = 0; i < 22; i++)
                this.imageList1.Images.Add("image" + i.ToString("00"), new System.Drawing.Bitmap(16, 16));
            // 
            // panelLocked
            // 
            this.panelLocked.BackColor = System.Drawing.Color.LightYellow;
            this.panelLocked.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panelLocked.Controls.Add(this.label8);
            this.panelLocked.Controls.Add(this.label7);
            this.panelLocked.Location = new System.Drawing.Point(0, 0);
            this.panelLocked.Name = "panelLocked";
            this.panelLocked.Size = new System.Drawing.Size(1000, 114);
            this.panelLocked.TabIndex = 1;
            this.panelLocked.Visible = false;
            // 
            // label8
            // 
            this.label8.Font = new System.Drawing.Font("Verdana", 9.75F, System.Drawing.FontStyle.Bold);
            this.label8.Location = new System.Drawing.Point(10, 10);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(960, 40);
            this.label8.TabIndex = 0;
            this.label8.Text = "La déclaration ?2 a été signée et envoyée (?1) : elle n\'est plus modifiable.";
            // 
            // label7
            // 
            this.label7.Location = new System.Drawing.Point(10, 55);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(960, 50);
            this.label7.TabIndex = 1;
            // 
            // panelHelp
            // 
            this.panelHelp.BackColor = System.Drawing.Color.LightYellow;
            this.panelHelp.Location = new System.Drawing.Point(0, 0);
            this.panelHelp.Name = "panelHelp";
            this.panelHelp.Size = new System.Drawing.Size(300, 100);
            this.panelHelp.TabIndex = 2;
            this.panelHelp.Visible = false;
            // 
            // lblFocus
            // 
            this.lblFocus.BackColor = System.Drawing.Color.Blue;
            this.lblFocus.Location = new System.Drawing.Point(0, 0);
            this.lblFocus.Name = "lblFocus";
            this.lblFocus.Size = new System.Drawing.Size(10, 10);
            this.lblFocus.TabIndex = 3;
            this.lblFocus.Visible = false;
            // 
            // lblStatus
            // 
            this.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblStatus.Location = new System.Drawing.Point(0, 762);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(1100, 18);
            this.lblStatus.TabIndex = 4;
            // 
            // button1
            // 
            this.button1.Location = new System.Drawing.Point(0, 0);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(75, 23);
            this.button1.TabIndex = 5;
            this.button1.Text = "TIF";
            this.button1.Visible = false;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // button2
            // 
            this.button2.Location = new System.Drawing.Point(80, 0);
            this.button2.Name = "button2";
            this.button2.Size = new System.Drawing.Size(75, 23);
            this.button2.TabIndex = 6;
            this.button2.Text = "Libellés";
            this.button2.Visible = false;
            this.button2.Click += new System.EventHandler(this.button2_Click);
            // 
            // button3
            // 
            this.button3.Location = new System.Drawing.Point(160, 0);
            this.button3.Name = "button3";
            this.button3.Size = new System.Drawing.Size(75, 23);
            this.button3.TabIndex = 7;
            this.button3.Text = "Evénement";
            this.button3.Visible = false;
            this.button3.Click += new System.EventHandler(this.button3_Click);
            // 
            // Capturer
            // 
            this.Capturer.Location = new System.Drawing.Point(240, 0);
            this.Capturer.Name = "Capturer";
            this.Capturer.Size = new System.Drawing.Size(75, 23);
            this.Capturer.TabIndex = 8;
            this.Capturer.Text = "Capturer";
            this.Capturer.Visible = false;
            this.Capturer.Click += new System.EventHandler(this.Capturer_Click);
            // 
            // timer1
            // 
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // fDAP
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1100, 780);
            this.Controls.Add(this.tabControl1);
            this.Controls.Add(this.panelLocked);
            this.Controls.Add(this.panelHelp);
            this.Controls.Add(this.lblFocus);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.button1);
            this.Controls.Add(this.button2);
            this.Controls.Add(this.button3);
            this.Controls.Add(this.Capturer);
            this.Name = "fDAP";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Déclaration d\'activité professionnelle";
            this.tabControl1.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            this.tabPage2.ResumeLayout(false);
            this.tabPage4.ResumeLayout(false);
            this.tabPage5.ResumeLayout(false);
            this.tabPage7.ResumeLayout(false);
            this.tabPage8.ResumeLayout(false);
            this.tabPage9.ResumeLayout(false);
            this.tabPage10.ResumeLayout(false);
            this.panelAnomalie.ResumeLayout(false);
            this.panelAnomalie.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridAnomalie)).EndInit();
            this.panelNoAnomalie.ResumeLayout(false);
            this.panelNoAnomalie.PerformLayout();
            this.tabPage11.ResumeLayout(false);
            this.panelEnvoiAFaire.ResumeLayout(false);
            this.panelEnvoiAFaire.PerformLayout();
            this.panelEnvoiFait.ResumeLayout(false);
            this.panelEnvoiFait.PerformLayout();
            this.panelHilited.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).EndInit();
            this.panelHisto.ResumeLayout(false);
            this.panelLocked.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion

        public System.Windows.Forms.TabControl tabControl1;
        public System.Windows.Forms.TabPage tabPage1;
        public System.Windows.Forms.TabPage tabPage2;
        public System.Windows.Forms.TabPage tabPage3;
        public System.Windows.Forms.TabPage tabPage4;
        public System.Windows.Forms.TabPage tabPage5;
        public System.Windows.Forms.TabPage tabPage6;
        public System.Windows.Forms.TabPage tabPage7;
        public System.Windows.Forms.TabPage tabPage8;
        public System.Windows.Forms.TabPage tabPage9;
        public System.Windows.Forms.TabPage tabPage10;
        public System.Windows.Forms.TabPage tabPage11;
        public ucPageUn ucPageUn1;
        public ucPageDeux ucPageDeux1;
        public ucPage ucPageTrois1;
        public ucPageQuatre ucPageQuatre1;
        public ucPageCinq ucPageCinq1;
        public ucPage ucPageSix1;
        public ucPageSept ucPageSept1;
        public ucPageHuit ucPageHuit1;
        public ucPageNeuf ucPageNeuf1;
        private System.Windows.Forms.Panel panelAnomalie;
        public System.Windows.Forms.DataGridView dataGridAnomalie;
        private System.Windows.Forms.DataGridViewTextBoxColumn colAnomalie;
        private System.Windows.Forms.DataGridViewTextBoxColumn colRG;
        private System.Windows.Forms.Label lblErr;
        private System.Windows.Forms.Panel panelNoAnomalie;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Button btNoFocus;
        private System.Windows.Forms.Panel panelEnvoiAFaire;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.Button btSign1;
        private System.Windows.Forms.Label lblProgress;
        private System.Windows.Forms.Button button4;
        private System.Windows.Forms.Button button6;
        private System.Windows.Forms.Button btXML1;
        private System.Windows.Forms.Button btXML2;
        private System.Windows.Forms.Panel panelEnvoiFait;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Panel panelHilited;
        public System.Windows.Forms.DataGridView dataGridView1;
        private System.Windows.Forms.DataGridViewTextBoxColumn colEcart;
        private System.Windows.Forms.DataGridViewTextBoxColumn colOrigine;
        private System.Windows.Forms.DataGridViewTextBoxColumn colSaisie;
        private System.Windows.Forms.Panel panelHisto;
        public System.Windows.Forms.ListView listView1;
        private System.Windows.Forms.ColumnHeader colEnvoi;
        private System.Windows.Forms.ColumnHeader colPeriode;
        private System.Windows.Forms.ColumnHeader colDate;
        private System.Windows.Forms.ImageList imageList1;
        private System.Windows.Forms.Panel panelLocked;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Panel panelHelp;
        private System.Windows.Forms.Label lblFocus;
        public System.Windows.Forms.Label lblStatus;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.Button button2;
        private System.Windows.Forms.Button button3;
        private System.Windows.Forms.Button Capturer;
        private System.Windows.Forms.Timer timer1;
    }
}
