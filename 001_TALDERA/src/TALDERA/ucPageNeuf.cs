/*
 * Page of volet 9: the comments sent with the declaration. The field is open only for a
 * declaration that has already been sent at least once (numDAP above zero), where a new sending
 * must say why; MaintainComment keeps it open even when the declaration is locked as sent, since
 * typing a comment is how corrections after sending begin.
 */
using System;
using System.Windows.Forms;

namespace TALDERA
{
    /// <summary>
    /// Lays out volet 9 as a white bordered sheet (panel1) inside a centring panel (panel2) on a
    /// grey scrolling background, with read-only header fields and one multiline comment field;
    /// callers set that field's state through MaintainComment, and the SizeChanged handler keeps
    /// the sheet centred.
    /// </summary>
    public class ucPageNeuf : ucPage
    {
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.Panel panel2;
        public System.Windows.Forms.Panel panel1;
        private ucHeaderFields ucHeaderFields1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private ucChamp ucChamp1;

        public ucPageNeuf()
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
        /// Centres panel2 and shifts it 10 pixels left: a page 1200 pixels wide gives (1200 - 966)
        /// / 2 - 10 = 107. When the page is no wider than the sheet, the sheet is pinned at 0 and
        /// AutoScroll takes over.
        /// </summary>
        private void ucPageNeuf_SizeChanged(object sender, EventArgs e)
        {
            if (this.Width > panel2.Width) panel2.Left = (this.Width - panel2.Width) / 2 - 10;
            else panel2.Left = 0;
        }

        /// <summary>
        /// Opens the comment field for a declaration already sent at least once and closes it for
        /// a first sending, whatever the status.
        /// </summary>
        public void MaintainComment(enumStatusDAP status, int numDAP)
        {
            // A numDAP of 0 or less locks and disables the field, and 1 or more unlocks and
            // enables it.
            bool bComment = numDAP > 0;
            ucChamp1.Locked = !bComment;
            ucChamp1.Enabled = bComment;
        }

        #region Code généré par le Concepteur de composants

        private void InitializeComponent()
        {
            this.panel2 = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.label1 = new System.Windows.Forms.Label();
            this.ucHeaderFields1 = new TALDERA.ucHeaderFields();
            this.label2 = new System.Windows.Forms.Label();
            this.ucChamp1 = new TALDERA.ucChamp();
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
            this.panel1.Controls.Add(this.ucChamp1);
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
            this.label1.Text = "Volet 9 - Commentaires destinés au LORROZA";
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(52, 220);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(860, 16);
            this.label2.TabIndex = 102;
            this.label2.Text = "Commentaires (obligatoires lors d\'un envoi complémentaire)";
            // 
            // ucChamp1
            // 
            this.ucChamp1.attributLORROZA = TALDERA.ucChamp.attributLORROZAEnum.S;
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.blancSiZero = false;
            this.ucChamp1.codeChamp = "commentaires";
            this.ucChamp1.codeChampXML = "commentaires";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.inputLimitedToWidth = false;
            this.ucChamp1.libLORROZA = "Commentaires (obligatoires lors d\'un envoi complémentaire)";
            this.ucChamp1.Location = new System.Drawing.Point(52, 242);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.Size = new System.Drawing.Size(860, 400);
            this.ucChamp1.TabIndex = 1;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Left;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.TexteMultiligne;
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
            // ucPageNeuf
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.Gray;
            this.Controls.Add(this.panel2);
            this.Name = "ucPageNeuf";
            this.Size = new System.Drawing.Size(966, 1408);
            this.SizeChanged += new System.EventHandler(this.ucPageNeuf_SizeChanged);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
