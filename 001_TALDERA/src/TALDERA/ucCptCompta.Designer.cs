namespace TALDERA
{
    partial class ucCptCompta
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
            components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucCptCompta));
            this.lblNCpt = new System.Windows.Forms.Label();
            this.lblIntitule = new System.Windows.Forms.Label();
            this.cbPCN = new System.Windows.Forms.ComboBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblSuffixe = new System.Windows.Forms.Label();
            this.maskedTextBox1 = new System.Windows.Forms.MaskedTextBox();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.lblError = new System.Windows.Forms.Label();
            this.lblTooltip = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.lblSolde = new System.Windows.Forms.Label();
            this.btnAutoSelect = new System.Windows.Forms.Button();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.chkUserConfirme = new System.Windows.Forms.CheckBox();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblNCpt
            // 
            this.lblNCpt.AutoSize = true;
            this.lblNCpt.Location = new System.Drawing.Point(4, 7);
            this.lblNCpt.Name = "lblNCpt";
            this.lblNCpt.Size = new System.Drawing.Size(82, 21);
            this.lblNCpt.TabIndex = 0;
            this.lblNCpt.Text = "12345678";
            // 
            // lblIntitule
            // 
            this.lblIntitule.AutoSize = true;
            this.lblIntitule.Location = new System.Drawing.Point(66, 7);
            this.lblIntitule.Name = "lblIntitule";
            this.lblIntitule.Size = new System.Drawing.Size(80, 21);
            this.lblIntitule.TabIndex = 1;
            this.lblIntitule.Text = "lblIntitule";
            // 
            // cbPCN
            // 
            this.cbPCN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbPCN.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.cbPCN.FormattingEnabled = true;
            this.cbPCN.Location = new System.Drawing.Point(0, -2);
            this.cbPCN.Name = "cbPCN";
            this.cbPCN.Size = new System.Drawing.Size(398, 29);
            this.cbPCN.TabIndex = 2;
            this.cbPCN.SelectedIndexChanged += new System.EventHandler(this.cbPCN_SelectedIndexChanged);
            this.cbPCN.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.cbPCN_KeyPress);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(407, 2);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(64, 21);
            this.label1.TabIndex = 3;
            this.label1.Text = "000009";
            this.label1.TextAlign = System.Drawing.ContentAlignment.TopRight;
            this.label1.TextChanged += new System.EventHandler(this.label1_TextChanged);
            this.label1.DoubleClick += new System.EventHandler(this.label1_DoubleClick);
            this.label1.Click += new System.EventHandler(this.label1_Click);
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.panel1.Controls.Add(this.lblSuffixe);
            this.panel1.Controls.Add(this.cbPCN);
            this.panel1.Controls.Add(this.maskedTextBox1);
            this.panel1.Controls.Add(this.label1);
            this.panel1.Location = new System.Drawing.Point(409, 11);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(473, 22);
            this.panel1.TabIndex = 5;
            // 
            // lblSuffixe
            // 
            this.lblSuffixe.AutoSize = true;
            this.lblSuffixe.Location = new System.Drawing.Point(423, 11);
            this.lblSuffixe.Margin = new System.Windows.Forms.Padding(0);
            this.lblSuffixe.Name = "lblSuffixe";
            this.lblSuffixe.Size = new System.Drawing.Size(28, 21);
            this.lblSuffixe.TabIndex = 12;
            this.lblSuffixe.Text = "00";
            this.lblSuffixe.Visible = false;
            // 
            // maskedTextBox1
            // 
            this.maskedTextBox1.AllowPromptAsInput = false;
            this.maskedTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.maskedTextBox1.Location = new System.Drawing.Point(456, 2);
            this.maskedTextBox1.Mask = "99";
            this.maskedTextBox1.Name = "maskedTextBox1";
            this.maskedTextBox1.PromptChar = ' ';
            this.maskedTextBox1.ResetOnSpace = false;
            this.maskedTextBox1.Size = new System.Drawing.Size(20, 20);
            this.maskedTextBox1.TabIndex = 5;
            this.maskedTextBox1.Text = "00";
            this.maskedTextBox1.Leave += new System.EventHandler(this.maskedTextBox1_Leave);
            this.maskedTextBox1.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.maskedTextBox1_KeyPress);
            this.maskedTextBox1.TextChanged += new System.EventHandler(this.maskedTextBox1_TextChanged);
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Fuchsia;
            this.imageList1.Images.SetKeyName(0, "Serious.bmp");
            this.imageList1.Images.SetKeyName(1, "etoile.bmp");
            this.imageList1.Images.SetKeyName(2, "Control_ComboBox.bmp");
            // 
            // lblError
            // 
            this.lblError.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblError.ImageKey = "Serious.bmp";
            this.lblError.ImageList = this.imageList1;
            this.lblError.Location = new System.Drawing.Point(896, 10);
            this.lblError.Name = "lblError";
            this.lblError.Size = new System.Drawing.Size(22, 22);
            this.lblError.TabIndex = 6;
            this.lblError.Visible = false;
            this.lblError.VisibleChanged += new System.EventHandler(this.lblError_VisibleChanged);
            this.lblError.MouseLeave += new System.EventHandler(this.lblError_MouseLeave);
            this.lblError.DoubleClick += new System.EventHandler(this.lblError_Click);
            this.lblError.Click += new System.EventHandler(this.lblError_Click);
            this.lblError.MouseHover += new System.EventHandler(this.lblError_MouseHover);
            // 
            // lblTooltip
            // 
            this.lblTooltip.AutoSize = true;
            this.lblTooltip.BackColor = System.Drawing.SystemColors.Info;
            this.lblTooltip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblTooltip.Location = new System.Drawing.Point(130, 24);
            this.lblTooltip.Name = "lblTooltip";
            this.lblTooltip.Size = new System.Drawing.Size(80, 23);
            this.lblTooltip.TabIndex = 7;
            this.lblTooltip.Text = "lblTooltip";
            this.lblTooltip.Visible = false;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(202, 24);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(61, 21);
            this.label2.TabIndex = 8;
            this.label2.Text = "Solde :";
            // 
            // lblSolde
            // 
            this.lblSolde.AutoSize = true;
            this.lblSolde.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSolde.Location = new System.Drawing.Point(266, 24);
            this.lblSolde.Name = "lblSolde";
            this.lblSolde.Size = new System.Drawing.Size(92, 21);
            this.lblSolde.TabIndex = 9;
            this.lblSolde.Text = "125 223,15";
            this.lblSolde.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // btnAutoSelect
            // 
            this.btnAutoSelect.BackColor = System.Drawing.Color.Transparent;
            this.btnAutoSelect.FlatAppearance.BorderSize = 0;
            this.btnAutoSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAutoSelect.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAutoSelect.ForeColor = System.Drawing.Color.Black;
            this.btnAutoSelect.ImageKey = "Control_ComboBox.bmp";
            this.btnAutoSelect.ImageList = this.imageList1;
            this.btnAutoSelect.Location = new System.Drawing.Point(383, 11);
            this.btnAutoSelect.Name = "btnAutoSelect";
            this.btnAutoSelect.Size = new System.Drawing.Size(21, 21);
            this.btnAutoSelect.TabIndex = 10;
            this.btnAutoSelect.TabStop = false;
            this.btnAutoSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.toolTip1.SetToolTip(this.btnAutoSelect, "Sélectionner automatiquement le compte correspondant");
            this.btnAutoSelect.UseVisualStyleBackColor = false;
            this.btnAutoSelect.Click += new System.EventHandler(this.btnAutoSelect_Click);
            // 
            // toolTip1
            // 
            this.toolTip1.IsBalloon = true;
            this.toolTip1.Popup += new System.Windows.Forms.PopupEventHandler(this.toolTip1_Popup);
            // 
            // chkUserConfirme
            // 
            this.chkUserConfirme.AutoSize = true;
            this.chkUserConfirme.Location = new System.Drawing.Point(362, 8);
            this.chkUserConfirme.Name = "chkUserConfirme";
            this.chkUserConfirme.Size = new System.Drawing.Size(15, 14);
            this.chkUserConfirme.TabIndex = 11;
            this.chkUserConfirme.TabStop = false;
            this.toolTip1.SetToolTip(this.chkUserConfirme, "Cochez cette case pour confirmer ce numéro.\r\nRépéter l\'opération pour chaque comp" +
        "te avant de valider le tableau complet.");
            this.chkUserConfirme.UseVisualStyleBackColor = true;
            this.chkUserConfirme.Visible = false;
            this.chkUserConfirme.MouseLeave += new System.EventHandler(this.chkUserConfirme_MouseLeave);
            this.chkUserConfirme.CheckedChanged += new System.EventHandler(this.chkUserConfirme_CheckedChanged);
            this.chkUserConfirme.MouseHover += new System.EventHandler(this.chkUserConfirme_MouseHover);
            // 
            // ucCptCompta
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 21F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoSize = true;
            this.BackColor = System.Drawing.Color.AliceBlue;
            this.Controls.Add(this.chkUserConfirme);
            this.Controls.Add(this.btnAutoSelect);
            this.Controls.Add(this.lblSolde);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.lblTooltip);
            this.Controls.Add(this.lblError);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.lblIntitule);
            this.Controls.Add(this.lblNCpt);
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Name = "ucCptCompta";
            this.Size = new System.Drawing.Size(930, 47);
            this.BackColorChanged += new System.EventHandler(this.ucCptCompta_BackColorChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Panel panel1;
        public System.Windows.Forms.MaskedTextBox maskedTextBox1;
        private System.Windows.Forms.ImageList imageList1;
        private System.Windows.Forms.Label lblError;
        public System.Windows.Forms.Label lblNCpt;
        private System.Windows.Forms.Label lblTooltip;
        public System.Windows.Forms.Label label2;
        public System.Windows.Forms.Label lblSolde;
        public System.Windows.Forms.ComboBox cbPCN;
        private System.Windows.Forms.ToolTip toolTip1;
        public System.Windows.Forms.Label lblIntitule;
        public System.Windows.Forms.Button btnAutoSelect;
        public System.Windows.Forms.Label label1;
        public System.Windows.Forms.CheckBox chkUserConfirme;
        public System.Windows.Forms.Label lblSuffixe;

    }
}
