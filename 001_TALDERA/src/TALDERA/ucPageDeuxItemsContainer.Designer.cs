using System;
using System.ComponentModel;
using System.Windows.Forms;



namespace TALDERA
{
    public partial class ucPageDeuxItemsContainer : UserControl
    {
        private System.ComponentModel.IContainer components = null;
        public Panel panel1;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Composant Concepteur

        /// <summary>
        /// Méthode requise pour la prise en charge du concepteur - ne modifiez pas
        /// le contenu de cette méthode avec l'éditeur de code.
        /// </summary>
        private void InitializeComponent()
        {
            this.panel1 = new System.Windows.Forms.Panel();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.White;
            this.panel1.Location = new System.Drawing.Point(0, 0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(392, 305);
            this.panel1.TabIndex = 0;
            // 
            // ucPageDeuxItemsContainer
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel1);
            this.Name = "ucPageDeuxItemsContainer";
            this.Size = new System.Drawing.Size(572, 375);
            this.Paint += new System.Windows.Forms.PaintEventHandler(this.ucPageDeuxItemsContainer_Paint);
            this.SizeChanged += new System.EventHandler(this.ucPageContainer_SizeChanged);
            this.ResumeLayout(false);

        }

        #endregion
   
    }
}
