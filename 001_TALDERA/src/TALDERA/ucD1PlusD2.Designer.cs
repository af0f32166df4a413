namespace TALDERA
{
    public class ucD1PlusD2 : System.Windows.Forms.UserControl
    {
        /// <summary> 
        /// Variable nécessaire au concepteur.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public ucD1PlusD2()
        {
            InitializeComponent();
        }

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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucD1PlusD2));
            this.panelD1PlusD2 = new System.Windows.Forms.Panel();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.ucChamp12 = new TALDERA.ucChamp();
            this.ucChamp11 = new TALDERA.ucChamp();
            this.ucChamp10 = new TALDERA.ucChamp();
            this.ucChamp9 = new TALDERA.ucChamp();
            this.ucChamp8 = new TALDERA.ucChamp();
            this.ucChamp7 = new TALDERA.ucChamp();
            this.ucChamp6 = new TALDERA.ucChamp();
            this.panelD1PlusD2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panelD1PlusD2
            // 
            this.panelD1PlusD2.BackColor = System.Drawing.Color.White;
            this.panelD1PlusD2.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panelD1PlusD2.BackgroundImage")));
            this.panelD1PlusD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panelD1PlusD2.Controls.Add(this.ucChamp1);
            this.panelD1PlusD2.Controls.Add(this.ucChamp12);
            this.panelD1PlusD2.Controls.Add(this.ucChamp11);
            this.panelD1PlusD2.Controls.Add(this.ucChamp10);
            this.panelD1PlusD2.Controls.Add(this.ucChamp9);
            this.panelD1PlusD2.Controls.Add(this.ucChamp8);
            this.panelD1PlusD2.Controls.Add(this.ucChamp7);
            this.panelD1PlusD2.Controls.Add(this.ucChamp6);
            this.panelD1PlusD2.Location = new System.Drawing.Point(0, 0);
            this.panelD1PlusD2.Name = "panelD1PlusD2";
            this.panelD1PlusD2.Size = new System.Drawing.Size(966, 210);
            this.panelD1PlusD2.TabIndex = 0;
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = System.Drawing.Color.Black;
            this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp1.codeChamp = "totalbeneficedistribuable";
            this.ucChamp1.codeChampXML = "totalbeneficedistribuableauxassocies";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp1.Enabled = false;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.helpText = null;
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = true;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new System.Drawing.Point(800, 159);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 0;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.required = false;
            this.ucChamp1.RG_Validation = "";
            this.ucChamp1.Size = new System.Drawing.Size(118, 27);
            this.ucChamp1.TabIndex = 15;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp1.ucWarning = null;
            // 
            // ucChamp12
            // 
            this.ucChamp12.alwaysDropped = false;
            this.ucChamp12.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp12.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp12.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp12.blancSiZero = false;
            this.ucChamp12.border = false;
            this.ucChamp12.borderColor = System.Drawing.Color.Black;
            this.ucChamp12.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp12.codeChamp = "totalremunerationnotairesal";
            this.ucChamp12.codeChampXML = "totaldesremunerationsdesnotairessalaries";
            this.ucChamp12.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp12.Enabled = false;
            this.ucChamp12.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp12.helpText = null;
            this.ucChamp12.hidden = false;
            this.ucChamp12.includeToGetFormData = true;
            this.ucChamp12.inputLimitedToWidth = true;
            this.ucChamp12.label = null;
            this.ucChamp12.libLORROZA = "";
            this.ucChamp12.listItems = null;
            this.ucChamp12.Location = new System.Drawing.Point(800, 118);
            this.ucChamp12.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp12.mask = null;
            this.ucChamp12.maxLength = 0;
            this.ucChamp12.Name = "ucChamp12";
            this.ucChamp12.required = false;
            this.ucChamp12.RG_Validation = "";
            this.ucChamp12.Size = new System.Drawing.Size(118, 27);
            this.ucChamp12.TabIndex = 14;
            this.ucChamp12.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp12.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp12.ucWarning = null;
            // 
            // ucChamp11
            // 
            this.ucChamp11.alwaysDropped = false;
            this.ucChamp11.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp11.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp11.blancSiZero = false;
            this.ucChamp11.border = false;
            this.ucChamp11.borderColor = System.Drawing.Color.Black;
            this.ucChamp11.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp11.codeChamp = "totalremunerationnotairesel";
            this.ucChamp11.codeChampXML = "totaldesremunerationsdesnotairesassociesensel";
            this.ucChamp11.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp11.Enabled = false;
            this.ucChamp11.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp11.helpText = null;
            this.ucChamp11.hidden = false;
            this.ucChamp11.includeToGetFormData = true;
            this.ucChamp11.inputLimitedToWidth = true;
            this.ucChamp11.label = null;
            this.ucChamp11.libLORROZA = "";
            this.ucChamp11.listItems = null;
            this.ucChamp11.Location = new System.Drawing.Point(800, 86);
            this.ucChamp11.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp11.mask = null;
            this.ucChamp11.maxLength = 0;
            this.ucChamp11.Name = "ucChamp11";
            this.ucChamp11.required = false;
            this.ucChamp11.RG_Validation = "";
            this.ucChamp11.Size = new System.Drawing.Size(118, 27);
            this.ucChamp11.TabIndex = 13;
            this.ucChamp11.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp11.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp11.ucWarning = null;
            // 
            // ucChamp10
            // 
            this.ucChamp10.alwaysDropped = false;
            this.ucChamp10.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp10.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp10.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp10.blancSiZero = false;
            this.ucChamp10.border = false;
            this.ucChamp10.borderColor = System.Drawing.Color.Black;
            this.ucChamp10.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp10.codeChamp = "totalinteretsdesemprunts";
            this.ucChamp10.codeChampXML = "totaldesinteretsdesempruntsprofessionnelsdesassocies";
            this.ucChamp10.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp10.Enabled = false;
            this.ucChamp10.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp10.helpText = null;
            this.ucChamp10.hidden = false;
            this.ucChamp10.includeToGetFormData = true;
            this.ucChamp10.inputLimitedToWidth = true;
            this.ucChamp10.label = null;
            this.ucChamp10.libLORROZA = "";
            this.ucChamp10.listItems = null;
            this.ucChamp10.Location = new System.Drawing.Point(800, 44);
            this.ucChamp10.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp10.mask = null;
            this.ucChamp10.maxLength = 0;
            this.ucChamp10.Name = "ucChamp10";
            this.ucChamp10.required = false;
            this.ucChamp10.RG_Validation = "";
            this.ucChamp10.Size = new System.Drawing.Size(118, 27);
            this.ucChamp10.TabIndex = 12;
            this.ucChamp10.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp10.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp10.ucWarning = null;
            // 
            // ucChamp9
            // 
            this.ucChamp9.alwaysDropped = false;
            this.ucChamp9.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp9.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp9.blancSiZero = false;
            this.ucChamp9.border = false;
            this.ucChamp9.borderColor = System.Drawing.Color.Black;
            this.ucChamp9.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp9.codeChamp = "totalbenefperte";
            this.ucChamp9.codeChampXML = "totalbeneficedistribuableouperte";
            this.ucChamp9.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp9.Enabled = false;
            this.ucChamp9.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp9.helpText = null;
            this.ucChamp9.hidden = false;
            this.ucChamp9.includeToGetFormData = true;
            this.ucChamp9.inputLimitedToWidth = true;
            this.ucChamp9.label = null;
            this.ucChamp9.libLORROZA = "";
            this.ucChamp9.listItems = null;
            this.ucChamp9.Location = new System.Drawing.Point(339, 159);
            this.ucChamp9.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp9.mask = null;
            this.ucChamp9.maxLength = 0;
            this.ucChamp9.Name = "ucChamp9";
            this.ucChamp9.required = false;
            this.ucChamp9.RG_Validation = "";
            this.ucChamp9.Size = new System.Drawing.Size(118, 27);
            this.ucChamp9.TabIndex = 11;
            this.ucChamp9.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp9.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp9.ucWarning = null;
            // 
            // ucChamp8
            // 
            this.ucChamp8.alwaysDropped = false;
            this.ucChamp8.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp8.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp8.blancSiZero = false;
            this.ucChamp8.border = false;
            this.ucChamp8.borderColor = System.Drawing.Color.Black;
            this.ucChamp8.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp8.codeChamp = "totalcapitalrembourse";
            this.ucChamp8.codeChampXML = "totalcapitalremboursedanslannee";
            this.ucChamp8.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp8.Enabled = false;
            this.ucChamp8.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp8.helpText = null;
            this.ucChamp8.hidden = false;
            this.ucChamp8.includeToGetFormData = true;
            this.ucChamp8.inputLimitedToWidth = true;
            this.ucChamp8.label = null;
            this.ucChamp8.libLORROZA = "";
            this.ucChamp8.listItems = null;
            this.ucChamp8.Location = new System.Drawing.Point(339, 118);
            this.ucChamp8.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp8.mask = null;
            this.ucChamp8.maxLength = 0;
            this.ucChamp8.Name = "ucChamp8";
            this.ucChamp8.required = false;
            this.ucChamp8.RG_Validation = "";
            this.ucChamp8.Size = new System.Drawing.Size(118, 27);
            this.ucChamp8.TabIndex = 10;
            this.ucChamp8.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp8.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp8.ucWarning = null;
            // 
            // ucChamp7
            // 
            this.ucChamp7.alwaysDropped = false;
            this.ucChamp7.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp7.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp7.blancSiZero = false;
            this.ucChamp7.border = false;
            this.ucChamp7.borderColor = System.Drawing.Color.Black;
            this.ucChamp7.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp7.codeChamp = "totalcotisationssocialesnotaire";
            this.ucChamp7.codeChampXML = "totaldescotisationssocialesdesnotaires";
            this.ucChamp7.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp7.Enabled = false;
            this.ucChamp7.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp7.helpText = null;
            this.ucChamp7.hidden = false;
            this.ucChamp7.includeToGetFormData = true;
            this.ucChamp7.inputLimitedToWidth = true;
            this.ucChamp7.label = null;
            this.ucChamp7.libLORROZA = "";
            this.ucChamp7.listItems = null;
            this.ucChamp7.Location = new System.Drawing.Point(339, 86);
            this.ucChamp7.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp7.mask = null;
            this.ucChamp7.maxLength = 0;
            this.ucChamp7.Name = "ucChamp7";
            this.ucChamp7.required = false;
            this.ucChamp7.RG_Validation = "";
            this.ucChamp7.Size = new System.Drawing.Size(118, 27);
            this.ucChamp7.TabIndex = 9;
            this.ucChamp7.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp7.typeChamp = TALDERA.ucChamp.typeChampEnum.Montant;
            this.ucChamp7.ucWarning = null;
            // 
            // ucChamp6
            // 
            this.ucChamp6.alwaysDropped = false;
            this.ucChamp6.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp6.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(210)))), ((int)(((byte)(229)))), ((int)(((byte)(246)))));
            this.ucChamp6.blancSiZero = false;
            this.ucChamp6.border = false;
            this.ucChamp6.borderColor = System.Drawing.Color.Black;
            this.ucChamp6.casse = TALDERA.ucChamp.casseEnum.majuscule;
            this.ucChamp6.codeChamp = "totalparts";
            this.ucChamp6.codeChampXML = "totalnombrepartsoudactionsclotureexercice";
            this.ucChamp6.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.foncé2;
            this.ucChamp6.Enabled = false;
            this.ucChamp6.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp6.helpText = null;
            this.ucChamp6.hidden = false;
            this.ucChamp6.includeToGetFormData = true;
            this.ucChamp6.inputLimitedToWidth = true;
            this.ucChamp6.label = null;
            this.ucChamp6.libLORROZA = "";
            this.ucChamp6.listItems = null;
            this.ucChamp6.Location = new System.Drawing.Point(339, 47);
            this.ucChamp6.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp6.mask = null;
            this.ucChamp6.maxLength = 10;
            this.ucChamp6.Name = "ucChamp6";
            this.ucChamp6.required = false;
            this.ucChamp6.RG_Validation = "";
            this.ucChamp6.Size = new System.Drawing.Size(118, 27);
            this.ucChamp6.TabIndex = 8;
            this.ucChamp6.textAlignment = System.Windows.Forms.HorizontalAlignment.Right;
            this.ucChamp6.typeChamp = TALDERA.ucChamp.typeChampEnum.Nombre;
            this.ucChamp6.ucWarning = null;
            // 
            // ucD1PlusD2
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.panelD1PlusD2);
            this.Name = "ucD1PlusD2";
            this.Size = new System.Drawing.Size(966, 210);
            this.panelD1PlusD2.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Panel panelD1PlusD2;
        private TALDERA.ucChamp ucChamp1;
        private TALDERA.ucChamp ucChamp12;
        private TALDERA.ucChamp ucChamp11;
        private TALDERA.ucChamp ucChamp10;
        private TALDERA.ucChamp ucChamp9;
        private TALDERA.ucChamp ucChamp8;
        private TALDERA.ucChamp ucChamp7;
        private TALDERA.ucChamp ucChamp6;
    }
}
