/*
 * Line of identification fields repeated at the top of the declaration pages: the office's
 * CRPCEN and CSN codes, the period of the declaration and the date the accounts were extracted.
 * They carry the codes the export reads for the declaration's header (codecrpcen, codecsn,
 * datedebutperiode, dateclotureperiode, dateextraction); every copy on the pages shares the same
 * field. With canEdit false they only display what the accounting package supplied.
 */
using System.Windows.Forms;

namespace TALDERA
{
    public class ucHeaderFields : UserControl
    {
        private System.ComponentModel.IContainer components = null;
        /// <summary>
        /// Starts true so that a new control reports canEdit as true, matching the five fields,
        /// which InitializeComponent leaves enabled.
        /// </summary>
        private bool _canEdit = true;

        private Label label1;
        private Label label2;
        private Label label3;
        private Label label4;
        private Label label5;
        public ucChamp ucChamp1;
        public ucChamp ucChamp2;
        public ucChamp ucChamp3;
        public ucChamp ucChamp4;
        public ucChamp ucChamp5;

        public ucHeaderFields()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Enables or disables the five fields together.
        /// </summary>
        public bool canEdit
        {
            get { return _canEdit; }
            // The stored flag and the fields' Enabled state agree only while the fields are
            // switched through this setter; the getter reads the flag alone, so enabling one field
            // directly elsewhere leaves canEdit unchanged.
            set
            {
                _canEdit = value;
                ucChamp1.Enabled = value;
                ucChamp2.Enabled = value;
                ucChamp3.Enabled = value;
                ucChamp4.Enabled = value;
                ucChamp5.Enabled = value;
            }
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
        /// The two code fields are Texte fields limited to 5 and 6 characters, and the other three
        /// are Date fields with no maxLength. Each label sits 6 pixels below the top of its field
        /// so that the two texts line up.
        /// </summary>
        private void InitializeComponent()
        {
            this.label1 = new System.Windows.Forms.Label();
            this.ucChamp1 = new TALDERA.ucChamp();
            this.label2 = new System.Windows.Forms.Label();
            this.ucChamp2 = new TALDERA.ucChamp();
            this.label3 = new System.Windows.Forms.Label();
            this.ucChamp3 = new TALDERA.ucChamp();
            this.label4 = new System.Windows.Forms.Label();
            this.ucChamp4 = new TALDERA.ucChamp();
            this.label5 = new System.Windows.Forms.Label();
            this.ucChamp5 = new TALDERA.ucChamp();
            this.SuspendLayout();
            // 
            // label1
            // 
            this.label1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(0, 6);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(60, 16);
            this.label1.TabIndex = 0;
            this.label1.Text = "CRPCEN";
            // 
            // ucChamp1
            // 
            this.ucChamp1.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp1.BackColor = System.Drawing.Color.White;
            this.ucChamp1.codeChamp = "codeOfficeCRPCEN";
            this.ucChamp1.codeChampXML = "codecrpcen";
            this.ucChamp1.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp1.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp1.libLORROZA = "Code CRPCEN de l\'office";
            this.ucChamp1.Location = new System.Drawing.Point(60, 0);
            this.ucChamp1.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp1.maxLength = 5;
            this.ucChamp1.Name = "ucChamp1";
            this.ucChamp1.Size = new System.Drawing.Size(75, 27);
            this.ucChamp1.TabIndex = 1;
            this.ucChamp1.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp1.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(145, 6);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(40, 16);
            this.label2.TabIndex = 2;
            this.label2.Text = "CSN";
            // 
            // ucChamp2
            // 
            this.ucChamp2.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp2.BackColor = System.Drawing.Color.White;
            this.ucChamp2.codeChamp = "codeOfficeLORROZA";
            this.ucChamp2.codeChampXML = "codecsn";
            this.ucChamp2.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp2.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp2.libLORROZA = "Code CSN de l\'office";
            this.ucChamp2.Location = new System.Drawing.Point(185, 0);
            this.ucChamp2.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp2.maxLength = 6;
            this.ucChamp2.Name = "ucChamp2";
            this.ucChamp2.Size = new System.Drawing.Size(80, 27);
            this.ucChamp2.TabIndex = 3;
            this.ucChamp2.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp2.typeChamp = TALDERA.ucChamp.typeChampEnum.Texte;
            // 
            // label3
            // 
            this.label3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label3.Location = new System.Drawing.Point(280, 6);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(80, 16);
            this.label3.TabIndex = 4;
            this.label3.Text = "Période du";
            // 
            // ucChamp3
            // 
            this.ucChamp3.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp3.BackColor = System.Drawing.Color.White;
            this.ucChamp3.codeChamp = "periodeDebut";
            this.ucChamp3.codeChampXML = "datedebutperiode";
            this.ucChamp3.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp3.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp3.libLORROZA = "Date de début de la période";
            this.ucChamp3.Location = new System.Drawing.Point(360, 0);
            this.ucChamp3.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp3.Name = "ucChamp3";
            this.ucChamp3.Size = new System.Drawing.Size(100, 27);
            this.ucChamp3.TabIndex = 5;
            this.ucChamp3.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp3.typeChamp = TALDERA.ucChamp.typeChampEnum.Date;
            // 
            // label4
            // 
            this.label4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label4.Location = new System.Drawing.Point(465, 6);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(25, 16);
            this.label4.TabIndex = 6;
            this.label4.Text = "au";
            // 
            // ucChamp4
            // 
            this.ucChamp4.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp4.BackColor = System.Drawing.Color.White;
            this.ucChamp4.codeChamp = "periodeFin";
            this.ucChamp4.codeChampXML = "dateclotureperiode";
            this.ucChamp4.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp4.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp4.libLORROZA = "Date de clôture de la période";
            this.ucChamp4.Location = new System.Drawing.Point(490, 0);
            this.ucChamp4.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp4.Name = "ucChamp4";
            this.ucChamp4.Size = new System.Drawing.Size(100, 27);
            this.ucChamp4.TabIndex = 7;
            this.ucChamp4.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp4.typeChamp = TALDERA.ucChamp.typeChampEnum.Date;
            // 
            // label5
            // 
            this.label5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(610, 6);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(95, 16);
            this.label5.TabIndex = 8;
            this.label5.Text = "Extraction le";
            // 
            // ucChamp5
            // 
            this.ucChamp5.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange;
            this.ucChamp5.BackColor = System.Drawing.Color.White;
            this.ucChamp5.codeChamp = "dateExtraction";
            this.ucChamp5.codeChampXML = "dateextraction";
            this.ucChamp5.couleurDeFond = TALDERA.ucChamp.couleurDeFondEnum.blanc;
            this.ucChamp5.Font = new System.Drawing.Font("Verdana", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ucChamp5.libLORROZA = "Date d\'extraction des données comptables";
            this.ucChamp5.Location = new System.Drawing.Point(705, 0);
            this.ucChamp5.Margin = new System.Windows.Forms.Padding(0);
            this.ucChamp5.Name = "ucChamp5";
            this.ucChamp5.Size = new System.Drawing.Size(100, 27);
            this.ucChamp5.TabIndex = 9;
            this.ucChamp5.textAlignment = System.Windows.Forms.HorizontalAlignment.Center;
            this.ucChamp5.typeChamp = TALDERA.ucChamp.typeChampEnum.Date;
            // 
            // ucHeaderFields
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.label1);
            this.Controls.Add(this.ucChamp1);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.ucChamp2);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.ucChamp3);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.ucChamp4);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.ucChamp5);
            this.Name = "ucHeaderFields";
            this.Size = new System.Drawing.Size(874, 32);
            this.ResumeLayout(false);
        }
    }
}
