namespace TALDERA
{
    partial class ucPageDeuxHeader
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucPageDeuxHeader));
            this.panel1 = new System.Windows.Forms.Panel();
            this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.AutoSize = true;
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panel1.BackgroundImage")));
            this.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.panel1.Controls.Add(this.ucHeaderFields1);
            this.panel1.Controls.Add(this.ucChamp1);
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(1288, 260);
            this.panel1.TabIndex = 0;
            // 
            // ucHeaderFields1
            // 
            this.ucHeaderFields1.BackColor = System.Drawing.Color.White;
            this.ucHeaderFields1.canEdit = false;
            this.ucHeaderFields1.Location = new System.Drawing.Point(71, 213);
            this.ucHeaderFields1.Margin = new System.Windows.Forms.Padding(5);
            this.ucHeaderFields1.Name = "ucHeaderFields1";
            this.ucHeaderFields1.Size = new System.Drawing.Size(1165, 39);
            this.ucHeaderFields1.TabIndex = 21;
            // 
            // ucChamp1
            // 
            this.ucChamp1.alwaysDropped = false;
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.inconnu;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.border = false;
            this.ucChamp1.borderColor = System.Drawing.Color.Black;
            this.ucChamp1.casse = TALDERA.ucChamp.casseEnum.normale;
            this.ucChamp1.codeChamp = "";
            this.ucChamp1.codeChampXML = "";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Enabled = false;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.helpText = null;
            this.ucChamp1.hidden = false;
            this.ucChamp1.includeToGetFormData = true;
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.label = null;
            this.ucChamp1.libLORROZA = "";
            this.ucChamp1.listItems = null;
            this.ucChamp1.Location = new System.Drawing.Point(1173, 137);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.mask = null;
            this.ucChamp1.maxLength = 0;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.required = false;
            this.ucChamp1.RG_Validation = null;
            this.ucChamp1.Size = new System.Drawing.Size(47, 28);
            this.ucChamp1.TabIndex = 20;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            this.ucChamp1.ucWarning = null;
            // 
            // ucPageDeuxHeader
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Cyan;
            this.Controls.Add(this.panel1);
            this.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.Name = "ucPageDeuxHeader";
            this.Size = new System.Drawing.Size(1288, 260);
            this.panel1.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Panel panel1;
        private ucChamp ucChamp1;
        private ucHeaderFields ucHeaderFields1;
    }
}
